/*
 * Runs a tab demo form with touch support: an UltraTabControl and an UltraTabStripControl sit at
 * the same place in the centre panel, and a side strip of options drives both of them. On Load,
 * InitializeForm sets fonts, captions and the two style combos, CreateTabControl adds fourteen
 * tabs through LoadTabs, and CreateTabStripControl binds a fourteen-row DataTable so the strip
 * builds its tabs from data. The option handlers are attached only after that, and each one writes
 * the same setting to both tab controls, so they stay in step whichever is shown. The TabOptions
 * strip picks which control is visible, DisplayTabLabel moves one shared Label into the selected
 * tab's page, and a button turns the touch provider on and off.
 */
#region Using Statements

using Infragistics.Extension;

using Infragistics.Win;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinTabs;

using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

#endregion

namespace TouchEnabledTabControls
{
    /// <summary>
    /// Demonstrates touch support in UltraTabControl and UltraTabStripControl.
    /// </summary>
    public class TouchEnabledTabControls : Form
    {
        #region Private member variables

        /// <summary>
        /// The one Label shared by both tab controls. DisplayTabLabel re-parents it into whichever
        /// tab page is selected, so it only ever appears on one page at a time.
        /// </summary>
        private Label _tabLabel;
        /// <summary>
        /// Collects the captions that LoadTabs creates.
        /// </summary>
        private readonly List<string> _tabList = new List<string>();
        /// <summary>
        /// The loops run from 1 while i &lt; TabCount, so a value of 15 gives fourteen tabs ("Tab1"
        /// to "Tab14") and fourteen data rows. A value of 1 would give none, and the Tabs[0]
        /// lookups in the Create methods would then fail.
        /// </summary>
        private const int TabCount = 15;

        #endregion // Private member variables

        #region Form

        #region Constructor

        /// <summary>
        /// Initializes a new instance of TouchEnabledTabControls form.  
        /// </summary>
        public TouchEnabledTabControls()
        {
            // The designer fields must exist before anything else touches them. The real setup
            // waits for Load so that it runs against fully built controls.
            InitializeComponent();

            // Form1 - form
            this.Load += this.Form1Load;
        }

        #endregion // Constructor

        #region Form Load

        /// <summary>
        /// Fires when the form loads.  
        /// </summary>
        private void Form1Load(object sender, EventArgs e)
        {
            // InitializeForm runs before the handlers below are attached. Its SelectedIndex = 0
            // assignments on the combos therefore do not yet reach cmbNotePageStyle_ValueChanged
            // or cmbCloseButtonStyle_ValueChanged.
            this.InitializeForm();

            // CreateTabControl also creates _tabLabel, so it must run before anything can call
            // DisplayTabLabel.
            this.CreateTabControl(this.ultraTabControl1);
            this.CreateTabStripControl(this.ultraTabStripControl1);

            this.btnEnableTouch.Click += new EventHandler(btnEnableTouch_Click);

            // The handlers are attached only now, after both tab controls are built and have a
            // selected tab. The initial selection therefore does not run the label handlers, and
            // the label first appears after a tab or option change.
            this.TabOptions.SelectedTabChanged += new SelectedTabChangedEventHandler(this.TabOptions_SelectedTabChanged);
            // Both content controls share one handler body: DisplayTabLabel decides from the
            // control's type which one to update.
            this.ultraTabControl1.SelectedTabChanged += new SelectedTabChangedEventHandler(this.ultraTabControl1_SelectedTabChanged);
            this.ultraTabStripControl1.SelectedTabChanged += new SelectedTabChangedEventHandler(this.ultraTabStripControl1_SelectedTabChanged);
            this.cmbCloseButtonStyle.ValueChanged += new EventHandler(this.cmbCloseButtonStyle_ValueChanged);
            this.cmbNotePageStyle.ValueChanged += new EventHandler(this.cmbNotePageStyle_ValueChanged);
            this.optDefaultNone.ValueChanged += new EventHandler(this.optDefaultNone_ValueChanged);
            this.chkListButton.CheckedChanged += new EventHandler(this.chkListButton_CheckedChanged);
            this.chkFirstLast.CheckedChanged += new EventHandler(this.chkFirstLast_CheckedChanged);
            this.chkNextPrevious.CheckedChanged += new EventHandler(this.chkNextPrevious_CheckedChanged);
            this.chkNextPagePreviousPage.CheckedChanged += new EventHandler(this.chkNextPagePreviousPage_CheckedChanged);
            this.chkThumb.CheckedChanged += new EventHandler(this.chkThumb_CheckedChanged);

        }

        /// <summary>
        /// Turns touch support on or off for the whole form, because the provider's
        /// ContainingControl is this form.
        /// </summary>
        private void btnEnableTouch_Click(object sender, EventArgs e)
        {
            this.ultraTouchProvider1.Enabled = !this.ultraTouchProvider1.Enabled;
            // The caption is read after the toggle, so it names the action the next click will
            // take. When touch is now on, the button offers to disable it.
            this.btnEnableTouch.Text = ultraTouchProvider1.Enabled ? global::TouchEnabledTabControls.Properties.Resources.Button_Disable_Touch : global::TouchEnabledTabControls.Properties.Resources.Button_Enable_Touch;
        }

        #endregion // Form Load 

        #endregion // Form

        #region UltraTabControl.ActiveTabChanging , Cancel

        // Show the pages tab area or tabstrip
        /// <summary>
        /// Fires when modifying the tabpage styles in UltraTabControls.  
        /// </summary>
        private void TabOptions_SelectedTabChanged(object sender, SelectedTabChangedEventArgs e)
        {
            // Obtain the sender
            UltraTabStripControl ultraTabStrip = sender as UltraTabStripControl;
            // Only a tab strip sender is handled. Any other sender leaves the display unchanged.
            if (ultraTabStrip == null)
                return;

            // Obtain the selected tab key
            string selectedTabKey = ultraTabStrip.ActiveTab.Key;

            // The keys "Tab" and "TabStrip" are the two tabs given to TabOptions in
            // InitializeComponent. Any other key falls through and changes nothing.
            switch (selectedTabKey)
            {
                case "Tab":
                    this.DisplayTabControl(this.ultraTabControl1);
                    break;

                case "TabStrip":
                    this.DisplayTabStripControl(this.ultraTabStripControl1);
                    break;
            }
        }

        #endregion // UltraTabControl.ActiveTabChanging , Cancel

        #region UltraTabControl.SelectedTabChanged

        // This event will be used to redisplay the tab area/checkboxes 
        // with SelectedTabitem properties that were changed in tab area/checkboxes
        /// <summary>
        /// Fires when selecting a tab in UltraTabControl.  
        /// </summary>
        private void ultraTabControl1_SelectedTabChanged(object sender, SelectedTabChangedEventArgs e)
        {
            // Redisplay tab label
            this.DisplayTabLabel(e.Tab.TabControl);
        }

        #endregion // UltraTabControl.SelectedTabChanged

        #region UltraTabStripControl.SelectedTabChanged

        // This event will be used to redisplay the tab area/checkboxes 
        // with SelectedTabitem properties that were changed in tab area/checkboxes
        /// <summary>
        /// Fires when selecting a tab in UltraTabStripControl.  
        /// </summary>
        private void ultraTabStripControl1_SelectedTabChanged(object sender, SelectedTabChangedEventArgs e)
        {
            // Redisplay tab label
            this.DisplayTabLabel(e.Tab.TabControl);
        }

        #endregion // UltraTabStripControl.SelectedTabChanged

        #region optDefaultNone ValueChanged

        /// <summary>
        /// Fires when setting the UltraTabControlBase.ScrollButtonTypes to default or None.  
        /// </summary>
        private void optDefaultNone_ValueChanged(object sender, EventArgs e)
        {
            // -1 means that neither "Default" nor "None" is chosen. The scroll-button check boxes
            // set it when one of them is checked.
            int index = optDefaultNone.CheckedIndex;

            switch (index)
            {
                // "Default" applies the library's default scroll buttons and then unchecks every
                // individual button box, so the boxes do not claim buttons that are not set
                // explicitly.
                case 0:
                    this.ultraTabControl1.ScrollButtonTypes = ScrollButtonTypes.Default;
                    this.ultraTabStripControl1.ScrollButtonTypes = ScrollButtonTypes.Default;

                    this.ResetCheckBoxes();
                    break;

                // "None" removes all scroll buttons and likewise unchecks the boxes.
                case 1:
                    this.ultraTabControl1.ScrollButtonTypes = ScrollButtonTypes.None;
                    this.ultraTabStripControl1.ScrollButtonTypes = ScrollButtonTypes.None;

                    this.ResetCheckBoxes();
                    break;

                // Reached with index -1, when a check box has just cleared the option set. Both
                // controls are reset to None so that the check box handler can then OR its own
                // flag onto a clean value.
                default:
                    this.ultraTabControl1.ScrollButtonTypes = ScrollButtonTypes.None;
                    this.ultraTabStripControl1.ScrollButtonTypes = ScrollButtonTypes.None;
                    break;
            }
        }

        #endregion // optDefaultNone ValueChanged

        #region chkListButton CheckedChanged

        /// <summary>
        /// Fires when toggling the UltraTabListButton checkbox.  
        /// </summary>
        private void chkListButton_CheckedChanged(object sender, EventArgs e)
        {
            // Checking the list button clears the Default/None choice but leaves ScrollButtonTypes
            // to whatever optDefaultNone_ValueChanged then does.
            if (this.chkListButton.Checked)
            {
                this.ultraTabControl1.ShowTabListButton = DefaultableBoolean.True;
                this.ultraTabStripControl1.ShowTabListButton = DefaultableBoolean.True;

                this.optDefaultNone.CheckedIndex = -1;
            }
            else
            {
                this.ultraTabControl1.ShowTabListButton = DefaultableBoolean.False;
                this.ultraTabStripControl1.ShowTabListButton = DefaultableBoolean.False;
            }
        }

        #endregion // chkListButton CheckedChanged

        #region chkFirstLast CheckedChanged

        /// <summary>
        /// Fires when checking the First/Last page buttons.  
        /// </summary>
        private void chkFirstLast_CheckedChanged(object sender, EventArgs e)
        {
            // Each scroll-button box follows the same pattern: checking it sets one flag on both
            // controls, and unchecking it clears only that flag.
            if (this.chkFirstLast.Checked)
            {
                // The option set is cleared before the OR. Any reset to None from the default
                // branch of optDefaultNone_ValueChanged therefore happens first, and the new flag
                // survives it.
                this.optDefaultNone.CheckedIndex = -1;

                // Normal or Active
                this.ultraTabControl1.ScrollButtonTypes |= ScrollButtonTypes.FirstLast;
                this.ultraTabStripControl1.ScrollButtonTypes |= ScrollButtonTypes.FirstLast;
            }
            else
            {
                // An AND with the complement removes one bit and keeps the others. For example,
                // FirstLast | Thumb becomes Thumb.
                this.ultraTabControl1.ScrollButtonTypes &= (~ScrollButtonTypes.FirstLast);
                this.ultraTabStripControl1.ScrollButtonTypes &= (~ScrollButtonTypes.FirstLast);
            }
        }

        #endregion // chkFirstLast CheckedChanged

        #region chkNextPrevious CheckedChanged

        /// <summary>
        /// Fires when checking the previous/next buttons.  
        /// </summary>
        private void chkNextPrevious_CheckedChanged(object sender, EventArgs e)
        {
            // Same pattern as chkFirstLast, for the NextPrevious flag.
            if (this.chkNextPrevious.Checked)
            {
                this.optDefaultNone.CheckedIndex = -1;

                // Normal or Active
                this.ultraTabControl1.ScrollButtonTypes |= ScrollButtonTypes.NextPrevious;
                this.ultraTabStripControl1.ScrollButtonTypes |= ScrollButtonTypes.NextPrevious;
            }
            else
            {
                this.ultraTabControl1.ScrollButtonTypes &= (~ScrollButtonTypes.NextPrevious);
                this.ultraTabStripControl1.ScrollButtonTypes &= (~ScrollButtonTypes.NextPrevious);
            }
        }

        #endregion // chkNextPrevious CheckedChanged

        #region chkNextPagePreviousPage CheckedChanged

        /// <summary>
        /// Fires when checking the next/previous page buttons.  
        /// </summary>
        private void chkNextPagePreviousPage_CheckedChanged(object sender, EventArgs e)
        {
            // Same pattern, for the NextPreviousPage flag.
            if (this.chkNextPagePreviousPage.Checked)
            {
                this.optDefaultNone.CheckedIndex = -1;

                // Normal or Active
                this.ultraTabControl1.ScrollButtonTypes |= ScrollButtonTypes.NextPreviousPage;
                this.ultraTabStripControl1.ScrollButtonTypes |= ScrollButtonTypes.NextPreviousPage;
            }
            else
            {
                this.ultraTabControl1.ScrollButtonTypes &= (~ScrollButtonTypes.NextPreviousPage);
                this.ultraTabStripControl1.ScrollButtonTypes &= (~ScrollButtonTypes.NextPreviousPage);
            }
        }

        #endregion // chkNextPagePreviousPage CheckedChanged 

        #region ultraThumbScrollCheck CheckedChanged

        /// <summary>
        /// Fires when checking the ThumbScroller.  
        /// </summary>
        private void chkThumb_CheckedChanged(object sender, EventArgs e)
        {
            // Same pattern, for the Thumb flag.
            if (this.chkThumb.Checked)
            {
                this.optDefaultNone.CheckedIndex = -1;

                // Normal or Active
                this.ultraTabControl1.ScrollButtonTypes |= ScrollButtonTypes.Thumb;
                this.ultraTabStripControl1.ScrollButtonTypes |= ScrollButtonTypes.Thumb;
            }
            else
            {
                this.ultraTabControl1.ScrollButtonTypes &= (~ScrollButtonTypes.Thumb);
                this.ultraTabStripControl1.ScrollButtonTypes &= (~ScrollButtonTypes.Thumb);
            }
        }

        #endregion // ultraThumbScrollCheck CheckedChanged

        #region cbtNotePageStyle ValueChanged

        /// <summary>
        /// Fires when setting the UltraTabControlStyle.  
        /// </summary>
        private void cmbNotePageStyle_ValueChanged(object sender, EventArgs e)
        {
            // The combo lists Enum.GetValues(UltraTabControlStyle), and its index is cast straight
            // back. The cast picks the shown item only while the enum values run 0, 1, 2 and so on
            // in order. Under that rule, index 2 gives the value 2.
            this.ultraTabControl1.Style = (UltraTabControlStyle)cmbNotePageStyle.SelectedIndex;
            this.ultraTabStripControl1.Style = (UltraTabControlStyle)cmbNotePageStyle.SelectedIndex;
        }

        #endregion // cbtNotePageStyle ValueChanged

        #region cmbCloseButtonStyle ValueChanged

        /// <summary>
        /// Fires when setting the location of the close button.
        /// </summary>
        private void cmbCloseButtonStyle_ValueChanged(object sender, EventArgs e)
        {
            // Uses the same index-to-enum cast as the style combo and relies on the same rule for
            // TabCloseButtonLocation.
            this.ultraTabControl1.CloseButtonLocation = (TabCloseButtonLocation)cmbCloseButtonStyle.SelectedIndex;
            this.ultraTabStripControl1.CloseButtonLocation = (TabCloseButtonLocation)cmbCloseButtonStyle.SelectedIndex;
        }

        #endregion // cmbCloseButtonStyle ValueChanged

        #region InitializeForm

        /// <summary>
        /// Set up the initial form appearance, assign some tool tips.
        /// </summary>
        public void InitializeForm()
        {
            // Update title and load splitter images
            this.ultraFormManager1.FormStyleSettings.Caption = global::TouchEnabledTabControls.Properties.Resources.SampleTitle;
            // The splitters are handed over together with the form before any content is set up.
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            // Set up the sample info control
            this.sampleInfo.SampleDescription = global::TouchEnabledTabControls.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            // The code viewer gets both a C# path and a VB path from resources.
            this.sampleInfo.CodeViewerFilePathCS = global::TouchEnabledTabControls.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = global::TouchEnabledTabControls.Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = global::TouchEnabledTabControls.Properties.Resources.CodeViewerTitle;

            // Every tab and option control gets the same 10-point sans-serif font, so their text
            // stays a consistent size for touch use.
            this.ultraTabControl1.Font = new Font(FontFamily.GenericSansSerif, 10);
            this.ultraTabStripControl1.Font = new Font(FontFamily.GenericSansSerif, 10);
            this.TabOptions.Font = new Font(FontFamily.GenericSansSerif, 10);
            this.btnEnableTouch.Font = new Font(FontFamily.GenericSansSerif, 10);
            this.gbxScrollButtons.Font = new Font(FontFamily.GenericSansSerif, 10);
            this.lblCloseButtonStyle.Font = new Font(FontFamily.GenericSansSerif, 10);
            this.lblNotePageStype.Font = new Font(FontFamily.GenericSansSerif, 10);

            // Binding a combo to Enum.GetValues makes its item order the order of the enum values.
            // The ValueChanged handlers depend on that order when they cast SelectedIndex.
            this.cmbCloseButtonStyle.DataSource = Enum.GetValues(typeof(TabCloseButtonLocation));
            this.cmbCloseButtonStyle.SelectedIndex = 0;

            // Index 0 starts both combos on the first enum value.
            this.cmbNotePageStyle.DataSource = Enum.GetValues(typeof(UltraTabControlStyle));
            this.cmbNotePageStyle.SelectedIndex = 0;
        }

        #endregion // InitializeForm

        #region CreateTabControl

        /// <summary>
        /// Fires when creating the UltraTabControl.
        /// </summary>
        private void CreateTabControl(UltraTabControl tabControl)
        {
            // Assign fonts and style
            this._tabLabel = new Label { Font = new Font(FontFamily.GenericSansSerif, 12), Location = new Point(40, 40), Size = new Size(400, 50) };

            // The label is created before this null check. DisplayTabLabel therefore has a label
            // even if no tab control is passed.
            if (tabControl == null)
                return;

            // BeginUpdate and EndUpdate wrap the fourteen tab additions so that the control
            // repaints once, not once per tab.
            tabControl.BeginUpdate();

            // The tab strip gets this same location and size, so the two controls overlap.
            // DisplayTabControl and DisplayTabStripControl show only one at a time.
            tabControl.Location = new Point(12, 12);
            tabControl.Size = new Size(578, 460);
            tabControl.Style = UltraTabControlStyle.Office12Mode;
            tabControl.Anchor = (AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right) | AnchorStyles.Bottom;

            // Loading tabs 
            for (int i = 1; i < TabCount; i++)
            {
                // LoadTabs adds each tab to ultraTabControl1 itself, not to the tabControl
                // argument. The keys run "Tab1" to "Tab14", and each caption is the resource
                // prefix followed by the number.
                this.LoadTabs("Tab" + i.ToString(), string.Format("{0} {1}", global::TouchEnabledTabControls.Properties.Resources.tab, i));
            }

            // Tabs[0] exists only because the loop above added at least one tab.
            tabControl.SelectedTab = tabControl.Tabs[0];

            tabControl.EndUpdate();
        }

        #endregion // CreateTabControl

        #region CreateTabStripControl

        /// <summary>
        /// Fires when creating the UltraTabStripControl.  
        /// </summary>
        private void CreateTabStripControl(UltraTabStripControl tabStripControl)
        {
            // If no strip is passed, no data is bound and no tab is selected.
            if (tabStripControl == null)
                return;

            // The strip does not add tabs by hand: it builds one tab per row of the bound table,
            // fourteen in all.
            DataTable dataTable = this.GetData();

            tabStripControl.Location = new Point(12, 12);
            tabStripControl.Size = new Size(578, 460);
            tabStripControl.Style = UltraTabControlStyle.Office12Mode;
            tabStripControl.Anchor = (AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right) | AnchorStyles.Bottom;

            // DataSource is set before DataMember, so the member names a table of the table
            // already bound.
            tabStripControl.DataSource = dataTable;
            tabStripControl.DataMember = dataTable.TableName;

            // Tabs[0] depends on the binding having already produced tabs from the rows.
            tabStripControl.SelectedTab = tabStripControl.Tabs[0];
        }

        #endregion // CreateTabStripControl

        # region DisplayTabControl

        /// <summary>
        /// Fires when toggling the display of the UltraTabControl control.  
        /// </summary>
        /// <param name="tabControl">The value of selected tab on combo or checkbox change</param>
        private void DisplayTabControl(UltraTabControl tabControl)
        {
            //Disable
            this.ultraTabStripControl1.Enabled = false;
            // The tab strip is hidden and disabled, because both controls occupy the same area.
            // Otherwise the hidden one could still overlap or take input.
            this.ultraTabStripControl1.Visible = false;

            //display
            tabControl.Enabled = true;
            tabControl.Visible = true;

            // The label is refreshed so that the newly shown control displays its selected tab's
            // caption at once.
            this.DisplayTabLabel(tabControl);
        }

        #endregion // DisplayTabControl

        #region DisplayTabStripControl

        /// <summary>
        /// Fires when toggling the display of the UltraTabStripControl control. 
        /// </summary>
        /// <param name="tabStripControl">The value of selected tab on combo or checkbox change</param>
        private void DisplayTabStripControl(UltraTabStripControl tabStripControl)
        {
            //Disable
            this.ultraTabControl1.Enabled = false;
            // This mirrors DisplayTabControl: the tab control is hidden and disabled, and the
            // strip is shown.
            this.ultraTabControl1.Visible = false;

            //display
            tabStripControl.Enabled = true;
            tabStripControl.Visible = true;

            // The strip's current tab is refreshed so that the shared label lands on its page.
            this.DisplayTabLabel(tabStripControl);
        }

        #endregion // DisplayTabStripControl

        #region DisplayTabLabel

        /// <summary>
        /// Fires when setting the tab lable text back color .  
        /// </summary>
        private void DisplayTabLabel(Control control)
        {
            // The argument only picks the branch by type. The text and target page come from the
            // ultraTabControl1 and ultraTabStripControl1 fields. A null selected tab skips the
            // update.
            if (control is UltraTabControl && this.ultraTabControl1.SelectedTab != null)
            {
                // The tab control shows the bare tab caption, while the strip branch puts a
                // resource prefix before it.
                this._tabLabel.Text = this.ultraTabControl1.SelectedTab.Text;

                // Add the lable to the tabpage
                this.ultraTabControl1.SelectedTab.TabPage.Controls.Clear();
                // The page is emptied first and then given the label. A control has only one
                // parent, so this Add also takes the label off the page it was on before.
                this.ultraTabControl1.SelectedTab.TabPage.Controls.Add(this._tabLabel);
            }
            else if (control is UltraTabStripControl && this.ultraTabStripControl1.SelectedTab != null)
            {
                // On the strip, the label reads the TabStrip_Content resource, then a space, then
                // the selected tab's caption.
                this._tabLabel.Text = string.Format("{0} {1}", global::TouchEnabledTabControls.Properties.Resources.TabStrip_Content, this.ultraTabStripControl1.SelectedTab.Text);
                // Add the lable to the tabpage
                this.ultraTabStripControl1.SelectedTab.TabPage.Controls.Clear();
                // As with the tab control, the page is cleared and then the shared label is
                // re-parented onto it.
                this.ultraTabStripControl1.SelectedTab.TabPage.Controls.Add(this._tabLabel);
            }
        }

        #endregion // DisplayTabLabel

        #region LoadTabs

        /// <summary>
        /// Fires when creating the tabs for UltraTabControls.  
        /// </summary>
        private void LoadTabs(string tabKey, string tabName)
        {
            if (!this._tabList.Contains(tabKey))
                this._tabList.Add(tabName);

            // Tabs are always added to ultraTabControl1, whichever caller asked for them, with the
            // key used for lookups and the text shown on the tab.
            UltraTab ultraTab = new UltraTab() { Key = tabKey, Text = tabName };
            this.ultraTabControl1.Tabs.Add(ultraTab);
        }

        #endregion // LoadTabs

        #region ResetCheckBoxes

        /// <summary>
        /// This function sets checkbox values to un-checked.  
        /// </summary>
        private void ResetCheckBoxes()
        {
            // Unchecking each box runs its CheckedChanged handler when the state actually changes.
            // Those handlers clear their flag, or turn off the list button, on both controls.
            this.chkFirstLast.CheckState = CheckState.Unchecked;
            this.chkNextPrevious.CheckState = CheckState.Unchecked;
            this.chkNextPagePreviousPage.CheckState = CheckState.Unchecked;
            this.chkThumb.CheckState = CheckState.Unchecked;
            // chkListButton is reset as well, so "Default" and "None" also turn off the tab list
            // button.
            this.chkListButton.CheckState = CheckState.Unchecked;
        }

        #endregion // ResetCheckBoxes

        #region GetData
        /// <summary>
        /// Builds the table behind the tab strip: one string column, with the rows "tab 1" to "tab
        /// 14" (the resource prefix plus a number) for i from 1 up to TabCount - 1.
        /// </summary>
        private DataTable GetData()
        {
            DataTable dataTable = new DataTable();
            dataTable.Columns.Add("Column", typeof(string));

            for (int i = 1; i < TabCount; i++)
            {
                dataTable.Rows.Add(string.Format("{0} {1}", global::TouchEnabledTabControls.Properties.Resources.tab, i));
            }
            // A new table is returned on every call, so each call to CreateTabStripControl binds
            // fresh rows.
            return dataTable;
        }
        #endregion


        #region Visual Designer Generated Code
        /// <summary>
        /// The components container holds ultraFormManager1 and ultraTouchProvider1, because both
        /// were constructed with it. Disposing it releases them along with the form.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // The container is disposed only on an explicit Dispose and only if it was created. A
            // finalizer call skips it.
            if (disposing && this.components != null)
            {
                this.components.Dispose();
            }
            // The base call always runs, so child controls are released even when there is no
            // container.
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds the layout: the form manager and dock areas, the centre panel holding both tab
        /// controls, the right panel holding TabOptions and its shared options, and the top panel
        /// holding sampleInfo. Each BeginInit or SuspendLayout at the start has an EndInit or
        /// ResumeLayout at the end. Positions and texts come from the form's resources.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TouchEnabledTabControls));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.ultraTabStripControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabStripControl();
            this.ultraTabSharedControlsPage3 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.TabOptions = new Infragistics.Win.UltraWinTabControl.UltraTabStripControl();
            this.ultraTabSharedControlsPage2 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.lblNotePageStype = new Infragistics.Win.Misc.UltraLabel();
            this.cmbNotePageStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblCloseButtonStyle = new Infragistics.Win.Misc.UltraLabel();
            this.cmbCloseButtonStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.gbxScrollButtons = new Infragistics.Win.Misc.UltraGroupBox();
            this.chkListButton = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.optDefaultNone = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.chkThumb = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkNextPagePreviousPage = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkNextPrevious = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkFirstLast = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.btnEnableTouch = new Infragistics.Win.Misc.UltraButton();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabStripControl1)).BeginInit();
            this.ultraTabStripControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.TabOptions)).BeginInit();
            this.TabOptions.SuspendLayout();
            this.ultraTabSharedControlsPage2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmbNotePageStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbCloseButtonStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxScrollButtons)).BeginInit();
            this.gbxScrollButtons.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkListButton)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.optDefaultNone)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkThumb)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkNextPagePreviousPage)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkNextPrevious)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkFirstLast)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // _CardView_UltraFormManager_Dock_Area_Left
            // 
            this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left");
            this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
            // 
            // _CardView_UltraFormManager_Dock_Area_Right
            // 
            this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
            this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right");
            this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
            // 
            // _CardView_UltraFormManager_Dock_Area_Top
            // 
            this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
            this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top");
            this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
            // 
            // _CardView_UltraFormManager_Dock_Area_Bottom
            // 
            this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
            this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom");
            this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
            // 
            // MainPanel
            // 
            this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterRight);
            this.MainPanel.ClientArea.Controls.Add(this.PanelRight);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
            this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
            resources.ApplyResources(this.MainPanel, "MainPanel");
            this.MainPanel.Name = "MainPanel";
            // 
            // PanelCenter
            // 
            this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelCenter.ClientArea
            // 
            this.PanelCenter.ClientArea.Controls.Add(this.ultraTabStripControl1);
            this.PanelCenter.ClientArea.Controls.Add(this.ultraTabControl1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // ultraTabStripControl1
            // 
            appearance2.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            this.ultraTabStripControl1.Appearance = appearance2;
            this.ultraTabStripControl1.Controls.Add(this.ultraTabSharedControlsPage3);
            resources.ApplyResources(this.ultraTabStripControl1, "ultraTabStripControl1");
            this.ultraTabStripControl1.Name = "ultraTabStripControl1";
            this.ultraTabStripControl1.SharedControlsPage = this.ultraTabSharedControlsPage3;
            this.ultraTabStripControl1.ShowPartialTabs = Infragistics.Win.DefaultableBoolean.False;
            this.ultraTabStripControl1.SpaceBeforeTabs = new Infragistics.Win.DefaultableInteger(0);
            // 
            // ultraTabSharedControlsPage3
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage3, "ultraTabSharedControlsPage3");
            this.ultraTabSharedControlsPage3.Name = "ultraTabSharedControlsPage3";
            // 
            // ultraTabControl1
            // 
            appearance1.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            this.ultraTabControl1.Appearance = appearance1;
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
            this.ultraTabControl1.ShowPartialTabs = Infragistics.Win.DefaultableBoolean.False;
            this.ultraTabControl1.SpaceBeforeTabs = new Infragistics.Win.DefaultableInteger(0);
            // 
            // ultraTabSharedControlsPage1
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // SplitterRight
            // 
            this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 250;
            // 
            // PanelRight
            // 
            this.PanelRight.AutoScroll = true;
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.TabOptions);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // TabOptions
            // 
            resources.ApplyResources(this.TabOptions, "TabOptions");
            appearance3.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            this.TabOptions.Appearance = appearance3;
            this.TabOptions.Controls.Add(this.ultraTabSharedControlsPage2);
            this.TabOptions.Name = "TabOptions";
            this.TabOptions.SharedControls.AddRange(new System.Windows.Forms.Control[] {
            this.lblNotePageStype,
            this.cmbNotePageStyle,
            this.lblCloseButtonStyle,
            this.cmbCloseButtonStyle,
            this.gbxScrollButtons,
            this.btnEnableTouch});
            this.TabOptions.SharedControlsPage = this.ultraTabSharedControlsPage2;
            this.TabOptions.SpaceBeforeTabs = new Infragistics.Win.DefaultableInteger(0);
            this.TabOptions.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office12Mode;
            this.TabOptions.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop;
            ultraTab1.Key = "Tab";
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            ultraTab2.Key = "TabStrip";
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            this.TabOptions.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2});
            this.TabOptions.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal;
            // 
            // ultraTabSharedControlsPage2
            // 
            this.ultraTabSharedControlsPage2.Controls.Add(this.lblNotePageStype);
            this.ultraTabSharedControlsPage2.Controls.Add(this.cmbNotePageStyle);
            this.ultraTabSharedControlsPage2.Controls.Add(this.lblCloseButtonStyle);
            this.ultraTabSharedControlsPage2.Controls.Add(this.cmbCloseButtonStyle);
            this.ultraTabSharedControlsPage2.Controls.Add(this.gbxScrollButtons);
            this.ultraTabSharedControlsPage2.Controls.Add(this.btnEnableTouch);
            resources.ApplyResources(this.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2");
            this.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2";
            // 
            // lblNotePageStype
            // 
            resources.ApplyResources(this.lblNotePageStype, "lblNotePageStype");
            resources.ApplyResources(appearance4, "appearance4");
            this.lblNotePageStype.Appearance = appearance4;
            this.lblNotePageStype.Name = "lblNotePageStype";
            // 
            // cmbNotePageStyle
            // 
            resources.ApplyResources(this.cmbNotePageStyle, "cmbNotePageStyle");
            this.cmbNotePageStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbNotePageStyle.Name = "cmbNotePageStyle";
            // 
            // lblCloseButtonStyle
            // 
            resources.ApplyResources(this.lblCloseButtonStyle, "lblCloseButtonStyle");
            resources.ApplyResources(appearance5, "appearance5");
            this.lblCloseButtonStyle.Appearance = appearance5;
            this.lblCloseButtonStyle.Name = "lblCloseButtonStyle";
            // 
            // cmbCloseButtonStyle
            // 
            resources.ApplyResources(this.cmbCloseButtonStyle, "cmbCloseButtonStyle");
            this.cmbCloseButtonStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbCloseButtonStyle.Name = "cmbCloseButtonStyle";
            // 
            // gbxScrollButtons
            // 
            resources.ApplyResources(this.gbxScrollButtons, "gbxScrollButtons");
            this.gbxScrollButtons.Controls.Add(this.chkListButton);
            this.gbxScrollButtons.Controls.Add(this.optDefaultNone);
            this.gbxScrollButtons.Controls.Add(this.chkThumb);
            this.gbxScrollButtons.Controls.Add(this.chkNextPagePreviousPage);
            this.gbxScrollButtons.Controls.Add(this.chkNextPrevious);
            this.gbxScrollButtons.Controls.Add(this.chkFirstLast);
            this.gbxScrollButtons.Name = "gbxScrollButtons";
            // 
            // chkListButton
            // 
            resources.ApplyResources(this.chkListButton, "chkListButton");
            this.chkListButton.Name = "chkListButton";
            // 
            // optDefaultNone
            // 
            this.optDefaultNone.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.optDefaultNone.CheckedIndex = 0;
            valueListItem1.DataValue = "Default";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "None";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            this.optDefaultNone.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2});
            this.optDefaultNone.ItemSpacingHorizontal = 9;
            resources.ApplyResources(this.optDefaultNone, "optDefaultNone");
            this.optDefaultNone.Name = "optDefaultNone";
            // 
            // chkThumb
            // 
            resources.ApplyResources(this.chkThumb, "chkThumb");
            this.chkThumb.Name = "chkThumb";
            // 
            // chkNextPagePreviousPage
            // 
            resources.ApplyResources(this.chkNextPagePreviousPage, "chkNextPagePreviousPage");
            this.chkNextPagePreviousPage.Name = "chkNextPagePreviousPage";
            // 
            // chkNextPrevious
            // 
            resources.ApplyResources(this.chkNextPrevious, "chkNextPrevious");
            this.chkNextPrevious.Name = "chkNextPrevious";
            // 
            // chkFirstLast
            // 
            resources.ApplyResources(this.chkFirstLast, "chkFirstLast");
            this.chkFirstLast.Name = "chkFirstLast";
            // 
            // btnEnableTouch
            // 
            resources.ApplyResources(this.btnEnableTouch, "btnEnableTouch");
            this.btnEnableTouch.Name = "btnEnableTouch";
            this.btnEnableTouch.ShowFocusRect = false;
            // 
            // SplitterTop
            // 
            this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterTop, "SplitterTop");
            this.SplitterTop.Name = "SplitterTop";
            this.SplitterTop.RestoreExtent = 100;
            // 
            // PanelTop
            // 
            this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelTop.ClientArea
            // 
            this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
            resources.ApplyResources(this.PanelTop, "PanelTop");
            this.PanelTop.Name = "PanelTop";
            this.PanelTop.Tag = "Top";
            // 
            // sampleInfo
            // 
            this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.sampleInfo, "sampleInfo");
            this.sampleInfo.Name = "sampleInfo";
            this.sampleInfo.SampleCodeCSharp = "";
            this.sampleInfo.SampleCodeVBasic = "";
            this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
            this.sampleInfo.SampleTitle = "Code Sample Viewer";
            // 
            // ultraTouchProvider1
            // 
            this.ultraTouchProvider1.ContainingControl = this;
            // 
            // TouchEnabledTabControls
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "TouchEnabledTabControls";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabStripControl1)).EndInit();
            this.ultraTabStripControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.TabOptions)).EndInit();
            this.TabOptions.ResumeLayout(false);
            this.ultraTabSharedControlsPage2.ResumeLayout(false);
            this.ultraTabSharedControlsPage2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmbNotePageStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbCloseButtonStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxScrollButtons)).EndInit();
            this.gbxScrollButtons.ResumeLayout(false);
            this.gbxScrollButtons.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkListButton)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.optDefaultNone)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkThumb)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkNextPagePreviousPage)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkNextPrevious)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkFirstLast)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
            this.ResumeLayout(false);

        }

        /// <summary>
        /// The container created in InitializeComponent. Dispose releases it, and with it the
        /// components registered on it.
        /// </summary>
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
        private Infragistics.Win.Misc.UltraPanel MainPanel;
        private Infragistics.Win.Misc.UltraSplitter SplitterTop;
        private Infragistics.Win.Misc.UltraPanel PanelTop;
        private Infragistics.Win.Misc.UltraSplitter SplitterRight;
        private Infragistics.Win.Misc.UltraPanel PanelRight;
        private Infragistics.Win.Misc.UltraPanel PanelCenter;
        /// <summary>
        /// The data-bound strip. It shares its place in PanelCenter with ultraTabControl1, and only
        /// one of the two is shown at a time.
        /// </summary>
        private Infragistics.Win.UltraWinTabControl.UltraTabStripControl ultraTabStripControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage3;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
        /// <summary>
        /// The options strip. Its two tabs, keyed "Tab" and "TabStrip", choose the demo control.
        /// The option editors are its shared controls, so they stay visible on both tabs.
        /// </summary>
        private Infragistics.Win.UltraWinTabControl.UltraTabStripControl TabOptions;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage2;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkListButton;
        private Infragistics.Win.Misc.UltraLabel lblNotePageStype;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbNotePageStyle;
        private Infragistics.Win.Misc.UltraLabel lblCloseButtonStyle;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbCloseButtonStyle;
        private Infragistics.Win.Misc.UltraGroupBox gbxScrollButtons;
        private Infragistics.Win.Misc.UltraButton btnEnableTouch;
        /// <summary>
        /// ContainingControl is the form. Its Enabled flag is the only state that
        /// btnEnableTouch_Click changes.
        /// </summary>
        private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkThumb;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkNextPagePreviousPage;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkNextPrevious;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkFirstLast;
        /// <summary>
        /// Holds "Default" at index 0 and "None" at index 1. CheckedIndex -1 means that individual
        /// check boxes define the scroll buttons.
        /// </summary>
        private Infragistics.Win.UltraWinEditors.UltraOptionSet optDefaultNone;
        private Infragistics.Extension.SampleInfoControl sampleInfo;
        #endregion
    }
}

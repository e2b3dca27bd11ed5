/*
 * Builds and drives the main browser form. On load it fills the showcase live tile view, the
 * filter tree and the feature-samples grid from the SampleData singleton, then restores saved
 * settings and wires up the drag-and-drop handlers for the favorites tree. Afterwards, filter
 * changes call RefreshFilters to rebuild the grid rows. Grid selection feeds SelectedFeatureSample
 * and the preview panel. Launching a sample pairs StartLaunchSampleTimer with
 * StopLaunchSampleTimer through the shared processAwaitingLaunch field. SaveData writes the
 * favorites tree and user settings back to disk.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using System.Drawing;
using System.IO;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinDataSource;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinLiveTileView;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTree;
using FavoritesTreeNode = Infragistics.Win.UltraWinTree.UltraTreeNode;

namespace SamplesBrowser
{
    public partial class frmMain : System.Windows.Forms.Form
	{
        /// <summary>
        /// Looks up the sample by the given context and returns quietly when no sample matches. If
        /// the C# solution can be opened it is opened. Otherwise a message box names the resolved
        /// C# solution path that was not found.
        /// </summary>
        private void OpenCSSolution(object sampleContext)
        {
            SampleInfo sample = SampleData.Instance.GetSampleByName(sampleContext);
            if (sample == null)
            {
                return;
            }

            if (sample.CanOpenCSSample)
            {
                sample.OpenCSSolution();
                return;
            }

            string caption = "File not found.";
            string text = string.Format("The sample solution file ('{0}') cannot be found.", sample.SolutionFileNameCSResolved);
            Infragistics.Win.UltraMessageBox.UltraMessageBoxManager.Show(this, text, caption);
        }

        /// <summary>
        /// Same lookup-then-open flow as OpenCSSolution, but for the VB solution. On failure it
        /// reports the resolved VB solution path.
        /// </summary>
        private void OpenVBSolution(object sampleContext)
        {
            SampleInfo sample = SampleData.Instance.GetSampleByName(sampleContext);
            if (sample == null)
            {
                return;
            }

            if (sample.CanOpenVBSample)
            {
                sample.OpenVBSolution();
                return;
            }

            string caption = "File not found.";
            string text = string.Format("The sample solution file ('{0}') cannot be found.", sample.SolutionFileNameVBResolved);
            Infragistics.Win.UltraMessageBox.UltraMessageBoxManager.Show(this, text, caption);
        }

        /// <summary>
        /// Fills the right-hand preview panel from a sample, or clears it when given null. A null
        /// sample empties the image and labels and disables all three launch buttons, so nothing
        /// can be launched with no selection.
        /// </summary>
        private void PopulateFeatureSamplePreview(SampleInfo sample)
        {
            if (sample == null)
            {
                upbSamplePreview.Image = null;
                lblSamplePreviewName.Text = string.Empty;
                lblSamplePreviewDescription.Text = string.Empty;
                btnLaunchSample.Enabled = false;
                btnLaunchCSSolution.Enabled = false;
                btnLaunchVBSolution.Enabled = false;
                return;
            }

            // Based on the display scale of the whole UI,  choose the appropriate preview image
            //
            switch (lvtMain.ResolutionScale)
            {
                // Each known scale picks the matching large preview image. Any other scale falls
                // to the default branch, which leaves whatever image was shown before.
                case ResolutionScale.Scale80Percent:
                    upbSamplePreview.Image = sample.GetPreviewImage(PreviewImageSize.Large80);
                    break;
                case ResolutionScale.Scale100Percent:
                    upbSamplePreview.Image = sample.GetPreviewImage(PreviewImageSize.Large100);
                    break;
                case ResolutionScale.Scale140Percent:
                    upbSamplePreview.Image = sample.GetPreviewImage(PreviewImageSize.Large140);
                    break;
                case ResolutionScale.Scale180Percent:
                    upbSamplePreview.Image = sample.GetPreviewImage(PreviewImageSize.Large180);
                    break;
                default:
                    break;
            }
            lblSamplePreviewName.Text = sample.DisplayText;
            lblSamplePreviewDescription.Text = sample.Description;
            // Each button is enabled only when its target exists, so the Open C#/VB buttons match
            // what OpenCSSolution and OpenVBSolution would accept.
            btnLaunchSample.Enabled = sample.CanLaunchSampleExe;
            btnLaunchCSSolution.Enabled = sample.CanOpenCSSample;
            btnLaunchVBSolution.Enabled = sample.CanOpenVBSample;

            // Re-centres the image and re-stacks the buttons for the new content. This does
            // nothing while the panel is hidden.
            VerifySamplePreviewPanelLayout();
        }

        /// <summary>
        /// Sets up the favorites context menu for the selected node. The Launch and Open tools are
        /// shown only for a node whose Tag resolves to a sample that supports that action.
        /// Cut/Copy/Paste/Delete are enabled from the node's resolved permissions. It returns true
        /// in every case.
        /// </summary>
        private bool PrepareFavoritesContextMenu()
        {
            FavoritesTreeNode selectedNode = GetSelectedFavoritesNode();
            bool isNodeSelected = selectedNode != null;

            SampleInfo selectedNodeSample;
            // A node with a null Tag is not looked up; it behaves like a node with no sample, so
            // all three launch tools are hidden.
            if (isNodeSelected && selectedNode.Tag != null)
                selectedNodeSample = SampleData.Instance.GetSampleByName(selectedNode.Tag);
            else
                selectedNodeSample = null;

            bool isSampleNodeSelected = selectedNodeSample != null && selectedNodeSample.CanLaunchSampleExe;
            bool isCSSampleNodeSelected = selectedNodeSample != null && selectedNodeSample.CanOpenCSSample;
            bool isVBSampleNodeSelected = selectedNodeSample != null && selectedNodeSample.CanOpenVBSample;

            this.ultraToolbarsManager1.Tools["Launch Sample"].SharedProps.Visible = isSampleNodeSelected;
            this.ultraToolbarsManager1.Tools["Open C# solution"].SharedProps.Visible = isCSSampleNodeSelected;
            this.ultraToolbarsManager1.Tools["Open VB solution"].SharedProps.Visible = isVBSampleNodeSelected;

            this.ultraToolbarsManager1.Tools["Cut"].SharedProps.Enabled = isNodeSelected && selectedNode.AllowCutResolved;
            this.ultraToolbarsManager1.Tools["Copy"].SharedProps.Enabled = isNodeSelected && selectedNode.AllowCopyResolved;
            this.ultraToolbarsManager1.Tools["Paste"].SharedProps.Enabled = isNodeSelected && selectedNode.AllowPasteResolved;
            this.ultraToolbarsManager1.Tools["Delete"].SharedProps.Enabled = isNodeSelected && selectedNode.AllowDeleteResolved;

            return true;
        }

        /// <summary>
        /// Re-applies the current filter criteria to the category data, then rebuilds the grid's
        /// row set to the new filtered-in count. Last, it re-reads the selected sample, since the
        /// earlier selection may no longer be on screen.
        /// </summary>
        private void RefreshFilters()
        {
            SampleData.Instance.FeatureSamplesByCategory.RefreshFilters();

            // Dropping to zero first means none of the rows from before the refresh are kept when
            // the new count is applied.
            this.udsFeatureSamples.Rows.SetCount(0, false);
            this.udsFeatureSamples.Rows.SetCount(SampleData.Instance.FeatureSamplesByCategory.FilteredInCount, true);

            this.UpdateSelectedFeatureSample();
        }

        private void SaveData()
        {
            this.SaveUserSettings();
        }

        /// <summary>
        /// Records the current order of the tile groups: each group's key is stored with its
        /// present index as SortOrder, and the list is then saved. The list is sized to the group
        /// count because exactly one item is added per group.
        /// </summary>
        private void SaveShowcaseCategoryOrder()
        {
            List<SerializableSortedListItem> itemsList = new List<SerializableSortedListItem>(this.lvtMain.Groups.Count);

            foreach (TileGroup group in this.lvtMain.Groups)
            {
                SerializableSortedListItem item = new SerializableSortedListItem();
                item.Name = group.Key;
                item.SortOrder = group.Index;
                itemsList.Add(item);
            }

            ShowcaseCategories.List = itemsList;
            ShowcaseCategories.Save();
        }

        /// <summary>
        /// Writes the favorites tree as XML to the favorites file path, then saves the remaining
        /// user settings.
        /// </summary>
        private void SaveUserSettings()
        {
            string favoritesFileName = UserSettings.GetFavoritesFileName(true);
            this.treFavorites.SaveAsXml(favoritesFileName);

            this.UserSettings.Save();
        }

        /// <summary>
        /// Shows the animated activity indicator in a modal panel over the given container. It then
        /// remembers the process being launched and starts the timer whose tick handler works with
        /// processAwaitingLaunch. The field is set before the timer starts, so the first tick
        /// always sees it.
        /// </summary>
        private void StartLaunchSampleTimer(Process process, Control activityIndicatorContainer)
        {
            uaiLaunchingSample.ResetAnimation();
            uaiLaunchingSample.Start();
            uaiLaunchingSample.Visible = true;
            this.modalPanelManager1.Show(activityIndicatorContainer, uaiLaunchingSample, true, false);
            this.processAwaitingLaunch = process;
            this.LaunchSampleTimer.Start();
        }

        /// <summary>
        /// Undoes StartLaunchSampleTimer: it stops the timer first so no further tick can see the
        /// process, then clears the process and hides the indicator and modal panel. It is harmless
        /// to call when nothing is launching.
        /// </summary>
        private void StopLaunchSampleTimer()
        {
            LaunchSampleTimer.Stop();
            processAwaitingLaunch = null;
            uaiLaunchingSample.Stop();
            uaiLaunchingSample.Visible = false;
            this.modalPanelManager1.Hide();
        }

        /// <summary>
        /// With no argument this flips the left filter panel's current visibility; an explicit
        /// value forces it. The splitter follows the panel. The button image is swapped to point
        /// the way the next click will move the panel.
        /// </summary>
        private void ToggleFeatureSamplesLeftPanelExpansion(bool? showLeftPanel = null)
        {
            bool showPanel = showLeftPanel == null ? !pnlFeatureSamplesLeft.Visible : showLeftPanel.Value;

            if (showPanel)
            {
                this.pnlFeatureSamplesLeft.Visible = true;
                this.splFeatureSamplesLeft.Visible = true;
                this.btnToggleLeftPane.Appearance.ImageBackground = Utilities.GetImageResource(CachedImage.ExpandCollapseLeft);
            }
            else
            {
                this.pnlFeatureSamplesLeft.Visible = false;
                this.splFeatureSamplesLeft.Visible = false;
                this.btnToggleLeftPane.Appearance.ImageBackground = Utilities.GetImageResource(CachedImage.ExpandCollapseRight);
            }
        }

        /// <summary>
        /// Same toggle pattern as the left panel, for the preview panel on the right.
        /// </summary>
        private void ToggleFeatureSamplesPreviewPanelExpansion(bool? showpreviewPanel = null)
        {
            bool showPanel = showpreviewPanel == null ? !pnlSamplePreview.Visible : showpreviewPanel.Value;

            if (showPanel)
            {
                this.pnlSamplePreview.Visible = true;
                this.splSamplePreview.Visible = true;
                this.btnToggleRightPane.Appearance.ImageBackground = Utilities.GetImageResource(CachedImage.ExpandCollapseRight);
                // The layout is recalculated only after the panel becomes visible, because
                // VerifySamplePreviewPanelLayout returns early while the panel is hidden.
                this.VerifySamplePreviewPanelLayout();
            }
            else
            {
                this.pnlSamplePreview.Visible = false;
                this.splSamplePreview.Visible = false;
                this.btnToggleRightPane.Appearance.ImageBackground = Utilities.GetImageResource(CachedImage.ExpandCollapseLeft);
            }
        }

        /// <summary>
        /// Prepares the data source's bands, sets the top-level row count to the filtered-in
        /// category count, and binds the grid to the "FeatureSamplesByCategory" data member. It
        /// then expands every row level so all samples show without clicking.
        /// </summary>
        private void PopulateFeatureSamplesGrid()
        {
            this.IniitializeUltraDataSourceForFeatureSamplesGrid();
            this.udsFeatureSamples.Rows.SetCount(SampleData.Instance.FeatureSamplesByCategory.FilteredInCount, false);
            this.ugFeatureSamples.SetDataBinding(this.udsFeatureSamples, "FeatureSamplesByCategory");
            this.ugFeatureSamples.Rows.ExpandAll(true);
        }

        /// <summary>
        /// Builds the filter tree with three root nodes: What's New, Control Categories and Feature
        /// Categories, all starting checked. The two category roots are filled by helper methods
        /// that find their parent by key. For that reason each helper must run after its root node
        /// has been added.
        /// </summary>
        private void PopulateFilterTree()
        {
            #region Configure the treFilter

            // Don't allow the user to focus the filter
            // ----------------------------------------
            treFilter.Override.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None;

            // Shut off hot tracking
            // ---------------------
            treFilter.Override.HotTracking = Infragistics.Win.DefaultableBoolean.False;

            // NodeStyle: "Synchronized" check boxes, a group's check carried to its entries
            // ----------------------------------------------------------------------
            treFilter.Override.NodeStyle = NodeStyle.Synchronized;

            // Vista display style with full-row select and no lines gives a flat list look rather
            // than a classic tree.
            treFilter.DisplayStyle = UltraTreeDisplayStyle.WindowsVista;

            treFilter.FullRowSelect = true;

            treFilter.ShowRootLines = false;
            treFilter.ShowLines     = false;

            // Some appearances
            // ----------------
            Infragistics.Win.Appearance boldAppearance = treFilter.Appearances.Add("BoldNode");

            boldAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True;
            boldAppearance.BackColor = System.Drawing.Color.FromArgb(13, 24, 34);
            boldAppearance.ForeColor = Color.White;
            boldAppearance.FontData.SizeInPoints = 12f;

            // Level 0 means only the three root nodes get the bold, dark-background appearance;
            // deeper nodes use normalAppearance.
            treFilter.NodeLevelOverrides[0].NodeAppearance = boldAppearance;

            Infragistics.Win.Appearance normalAppearance = treFilter.Appearances.Add("NormalNode");

            normalAppearance.ForeColor = Color.White;
            treFilter.Override.NodeAppearance = normalAppearance;

            // The What's New root has no children. Its key "WhatsNew" matches the category name
            // that PopulateFilterTreeControlCategories skips, so that category appears only here.
            treFilter.Nodes.Add("WhatsNew", strings.ControlCategory_WhatsNew).CheckedState = CheckState.Checked;

            UltraTreeNode controlsNode = treFilter.Nodes.Add("Control Categories", strings.ControlCategoriesText);

            controlsNode.CheckedState = CheckState.Checked;
            controlsNode.Expanded = true;
            // Double-clicking a root expands or collapses it rather than doing anything else.
            controlsNode.Override.NodeDoubleClickAction = NodeDoubleClickAction.ToggleExpansion;
            controlsNode.Override.NodeAppearance.FontData.SizeInPoints = 12f;

            this.PopulateFilterTreeControlCategories();

            UltraTreeNode featuresNode = treFilter.Nodes.Add("Feature Categories", strings.FeatureCategoriesText);

            featuresNode.CheckedState = CheckState.Checked;
            featuresNode.Expanded = true;
            featuresNode.Override.NodeDoubleClickAction = NodeDoubleClickAction.ToggleExpansion;
            featuresNode.Override.NodeAppearance.FontData.SizeInPoints = 12f;

            this.PopulateFilterTreeFeatureCategories();

            // The handler is attached only after every initial checked state has been set, so
            // building the tree does not fire it.
            treFilter.AfterCheckSynchronizationComplete += new EventHandler<AfterCheckSynchronizationCompleteEventArgs>(treFilter_AfterCheckSynchronizationComplete);

            #endregion Configure the treFilter
        }
        
        /// <summary>
        /// Adds one child node per control category, each with one node per control under it. Every
        /// control name is also recorded in the filter criteria as filtered in, so the initial
        /// filter matches the fully checked tree.
        /// </summary>
        private void PopulateFilterTreeControlCategories()
        {
            UltraTreeNode controlCategoriesNode = treFilter.GetNodeByKey("Control Categories");

            foreach (FeatureSampleData.SampleControlCategory category in SampleData.Instance.FeatureSamplesByCategory)
            {
                string name = category.Name;
                // The comparison ignores case, so "WhatsNew", "whatsnew" and similar names are all
                // skipped.
                if (string.Compare(name, "WhatsNew", true) == 0)
                    continue;

                string displayText = category.DisplayText;
                // The prefixes keep category keys and control keys apart. A category and a control
                // with the same name therefore get different tree keys.
                string absoluteTreeKey = CONTROL_CATEGORY_PREFIX + name;
                UltraTreeNode categoryNode = controlCategoriesNode.Nodes.Add(absoluteTreeKey, displayText);

                foreach (FeatureSampleData.SampleControl control in category.SampleControls)
                {
                    string controlName = control.Name;
                    string controlAbsoluteTreeKey = CONTROL_PREFIX + controlName;
                    ControlInfo controlInfo = SampleData.Instance.GetControlInfo(controlName);
                    UltraTreeNode controlNode = categoryNode.Nodes.Add(controlAbsoluteTreeKey, controlInfo.DisplayText);

                    SampleData.Instance.FeatureSamplesFilterCriteria.FilteredInControls.Add(controlName);
                }

                // The category is checked after its controls are added, so the synchronized node
                // style can carry the check down to them.
                categoryNode.CheckedState = CheckState.Checked;
            }
        }

        /// <summary>
        /// Adds one checked node per feature category under the Feature Categories root, keyed with
        /// FEATURE_CATEGORY_PREFIX and labelled with the plain name. Each name is also recorded as
        /// filtered in.
        /// </summary>
        private void PopulateFilterTreeFeatureCategories()
        {
            UltraTreeNode featureCategoriesNode = treFilter.GetNodeByKey("Feature Categories");

            foreach (FeatureSampleData.SampleFeature feature in SampleData.Instance.FeatureSamplesFeatureCategories)
            {
                string name = feature.Name;
                string absoluteTreeKey = FEATURE_CATEGORY_PREFIX + name;

                featureCategoriesNode.Nodes.Add(absoluteTreeKey, name).CheckedState = CheckState.Checked;

                SampleData.Instance.FeatureSamplesFilterCriteria.FilteredInFeatureCategories.Add(name);
            }
        }

        /// <summary>
        /// Creates one tile group per showcase group name, gives it a white text area and a key
        /// from GenerateUniqueGroupKey, and adds a tile for each sample in that group.
        /// </summary>
        private void PopulateLiveTileView()
        {
            Dictionary<string, List<SampleInfo>> alphaSamplesByGroup = SampleData.Instance.ShowcaseSamplesByGroup;

            foreach (string groupName in alphaSamplesByGroup.Keys)
            {
                TileGroup group = this.lvtMain.Groups.Add(groupName);
                group.TextAreaAppearance.Normal.BackColor = Color.White;
                group.TextAreaAppearance.HotTracking.BackColor = Color.White;
                group.Text = groupName;

                HashSet<string> usedGroupKeys = new HashSet<string>();
                string uniqueGroupKey = GenerateUniqueGroupKey(usedGroupKeys, groupName);
                usedGroupKeys.Add(uniqueGroupKey);
                group.Key = uniqueGroupKey;

                // The scale is read once per group and passed to every AddSampleTile call for that
                // group.
                ResolutionScale resolutionScale = lvtMain.ResolutionScale;

                // A fresh set per group: it is shared by all the AddSampleTile calls for this
                // group's samples.
                HashSet<string> usedTileKeys = new HashSet<string>();

                foreach (var sample in alphaSamplesByGroup[groupName])
                {
                    AddSampleTile(sample, group, resolutionScale, usedTileKeys);
                }
            }
        }

        /// <summary>
        /// Stores the new column count first, because the helper reads the field. It then resizes
        /// both sample bands, "Samples" and "WhatsNewSamples", so they always have the same number
        /// of columns.
        /// </summary>
        private void SetFeatureSamplesColumnCount(int newCount)
        {
            this.featureSamplesColumnCount = newCount;

            UltraDataBand samplesBand1 = this.udsFeatureSamples.GetBandByKey("Samples");
            this.SetFeatureSamplesColumnCountHelper(samplesBand1);

            UltraDataBand samplesBand2 = this.udsFeatureSamples.GetBandByKey("WhatsNewSamples");
            this.SetFeatureSamplesColumnCountHelper(samplesBand2);
        }

        /// <summary>
        /// Grows or shrinks the band to featureSamplesColumnCount, adding and removing only at the
        /// end. For example, going from 2 to 4 adds "Column 2" and "Column 3". Going from 3 to 1
        /// removes index 2 and then index 1.
        /// </summary>
        private void SetFeatureSamplesColumnCountHelper(UltraDataBand samplesBand)
        {
            // Add columns
            while (samplesBand.Columns.Count < this.featureSamplesColumnCount)
            {
                // Each new column is named from the count before it is added, so its name matches
                // its index when the band only grows at the end. Its type is SampleInfo, so each
                // cell holds one sample.
                samplesBand.Columns.Add("Column " + samplesBand.Columns.Count.ToString(), typeof(SampleInfo));
            }

            // Remove columns
            while (samplesBand.Columns.Count > this.featureSamplesColumnCount)
            {
                samplesBand.Columns.RemoveAt(samplesBand.Columns.Count - 1);
            }
        }

        /// <summary>
        /// Shows or hides the showcase favorites panel and its splitter, and sets the toggle button
        /// image. The parameter is replaced before it is tested, so the hiding branch runs whatever
        /// value the caller passes.
        /// </summary>
        private void ShowFavoritesPanel(bool show)
        {
            // Always hide the favorites
            show = false;

            if (show)
            {
                this.pnlShowcaseLeft.Visible = true;
                this.splFavorites.Visible = true;
                this.btnShowcaseFavorites.Appearance.ImageBackground = Utilities.GetImageResource(CachedImage.ExpandCollapseLeft);
            }
            else
            {
                this.pnlShowcaseLeft.Visible = false;
                this.splFavorites.Visible = false;
                this.btnShowcaseFavorites.Appearance.ImageBackground = Utilities.GetImageResource(CachedImage.ExpandCollapseRight);
            }
        }
        
        /// <summary>
        /// Sets SelectedFeatureSample from the first selected grid cell, or to null when no cell is
        /// selected. A selected cell whose value is not a SampleInfo, such as DBNull, also gives
        /// null because of the "as" cast.
        /// </summary>
        private void UpdateSelectedFeatureSample()
        {
            UltraGrid grid = this.ugFeatureSamples;

            if (grid.Selected.Cells.Count == 0)
            {
                this.SelectedFeatureSample = null;
            }
            else
            {
                SampleInfo sample = grid.Selected.Cells[0].Value as SampleInfo;
                this.SelectedFeatureSample = sample;
            }
        }

        private void VerifyFavoritesVisibility()
        {
            // Asks for the panel only when the favorites tree has at least one node.
            this.ShowFavoritesPanel(this.treFavorites.Nodes.Count > 0);
        }

        /// <summary>
        /// Lays out the preview panel: it widens the panel to fit the image, centres the image, and
        /// places the launch buttons just below it. The buttons panel gets the height that remains.
        /// Skipped while hidden, since a hidden panel's sizes are not laid out.
        /// </summary>
        private void VerifySamplePreviewPanelLayout()
        {
            if (!this.pnlSamplePreview.Visible)
                return;

            int padding = EXPAND_BUTTON_PADDING;

            int previewImageWidth = this.upbSamplePreview.Width;
            if (this.pnlSamplePreview.Width < previewImageWidth)
                this.pnlSamplePreview.Width = previewImageWidth;

            // For example, a 300-pixel panel with a 200-pixel image gives Left = (300 - 200) / 2 =
            // 50.
            this.upbSamplePreview.Left = (this.pnlSamplePreview.Width - this.upbSamplePreview.Width) / 2;

            this.btnLaunchSample.Top = upbSamplePreview.Bottom + padding;
            // For example, a preview panel 600 high, with the launch button's bottom at 380 and
            // padding 10, gives 600 - (380 + 10) = 210.
            this.pnlSamplesPreviewButtons.Height = pnlSamplePreview.Height - (btnLaunchSample.Bottom + padding);
        }

        private void comboBox1_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The combo items are ResolutionScale values added in frmMain_Load, so the selected
            // item casts straight back. Changing it rescales the tile view.
            this.lvtMain.ResolutionScale = (ResolutionScale)comboBox1.SelectedItem;
        }

        /// <summary>
        /// Form start-up. Samples are validated before any view is filled. The tile view, filter
        /// tree and grid are populated before their creation and draw filters are attached. Saved
        /// settings and the category order are loaded after the tile groups exist. The preview
        /// starts empty and hidden.
        /// </summary>
        private void frmMain_Load(object sender, System.EventArgs e)
        {
            // Fills the scale picker with every value from Utilities.ResolutionScales.
            // comboBox1_SelectedIndexChanged relies on each item being a ResolutionScale.
            foreach (ResolutionScale val in Utilities.ResolutionScales)
            {
                comboBox1.Items.Add(val);
            }

            SamplesBrowser.Validation.ValidationManager.ValidateSamples();

            this.PopulateLiveTileView();
            // Filling the filter tree also fills the filter criteria with every control and
            // feature category.
            this.PopulateFilterTree();
            this.PopulateFeatureSamplesGrid();

            this.lvtMain.CreationFilter = this.LiveTileViewExpansionIndicatorCreationFilter;   // Set the creation filter for the UTLTV
            this.lvtMain.DrawFilter = this.LiveTileViewExpansionIndicatorDrawFilter;               // Set the draw filter for the UTLTV
            this.ultraToolbarsManager1.CreationFilter = this.UltraToolbarsManagerCreationFilter;   // Set the creation filter for the UTM
            this.ultraToolbarsManager1.DrawFilter = this.UltraToolbarsManagerDrawFilter;           // Set the draw filter for the UTM
            this.ugFeatureSamples.DrawFilter = this.FeatureSamplesGridDrawFilter;
            this.txtSearch.CreationFilter = this.SearchTextBoxCreationFilter;

            // These run after the views are populated, so the settings and showcase order they
            // load have groups, nodes and rows to apply to.
            this.LoadUserSettings();
            this.LoadShowcaseCategoryOrder();
            this.ApplyScrollBarLook();
            this.BuildCheckBoxGlyphInfo();

            this.ArrangeShowcaseSamplesBottomPanelControls();
            this.ArrangeFeatureSamplesBottomPanelControls();

            // Showcase Samples "panel"
            this.btnShowcaseFavorites.Anchor = AnchorStyles.Top | AnchorStyles.Left;
            this.ufllLegacySamples1.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.ufllDocumentation1.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.ufllForums1.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.ufllVideos1.Anchor = AnchorStyles.Top | AnchorStyles.Right;

            // Feature Samples "panel"
            this.btnToggleLeftPane.Anchor = AnchorStyles.Top | AnchorStyles.Left;
            this.ufllLegacySamples2.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.ufllDocumentation2.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.ufllForums2.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.ufllVideos2.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.btnToggleRightPane.Anchor = AnchorStyles.Top | AnchorStyles.Right;

            // Passing null clears the preview and disables its launch buttons until a sample is
            // selected.
            this.PopulateFeatureSamplePreview(null);

            this.treFavorites.Override.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single;

            // The drag-drop helper is both the tree's draw filter and the source of the
            // drop-allowed query. The handler attached here decides which nodes may show a drop
            // highlight.
            this.FavoritesTree_DragDrop_Helper.QueryStateAllowedForNode += new TreeDragDropHelpers.UltraTree_DragDrop_Helper.QueryStateAllowedForNodeEventHandler(ultraTree_DropHightLight_DrawFilter_QueryStateAllowedForNode);
            this.treFavorites.DrawFilter = this.FavoritesTree_DragDrop_Helper;

            // AllowDrop must be on for the DragOver and DragDrop handlers wired below to receive
            // events.
            this.treFavorites.AllowDrop = true;

            this.treFavorites.SelectionDragStart += new EventHandler(treFavorites_SelectionDragStart);
            this.treFavorites.DragDrop += new DragEventHandler(treFavorites_DragDrop);
            this.treFavorites.DragOver += new DragEventHandler(treFavorites_DragOver);
            this.treFavorites.QueryContinueDrag += new QueryContinueDragEventHandler(treFavorites_QueryContinueDrag);

            this.treFavorites.DragLeave += new EventHandler(treFavorites_DragLeave);

            this.LocalizeStrings();

            // By default hide the feature right panel
            this.ToggleFeatureSamplesPreviewPanelExpansion(false);
        }

#region Top Buttons Panel events
        
        /// <summary>
        /// Switches between the Showcase Samples and Feature Samples tabs; any other tab key leaves
        /// the selection alone.
        /// </summary>
        private void btnFeatureSamples_Click(object sender, System.EventArgs e)
        {
            // Any pending sample launch indicator is dismissed before the tab changes.
            this.StopLaunchSampleTimer();

            switch (this.ultraTabControl1.SelectedTab.Key)
            {
                case "Showcase Samples":
                    this.ultraTabControl1.SelectedTab = this.ultraTabControl1.Tabs["Feature Samples"];
                    break;
                case "Feature Samples":
                    this.ultraTabControl1.SelectedTab = this.ultraTabControl1.Tabs["Showcase Samples"];
                    break;
                default:
                    break;
            }
            
        }

#endregion Top Buttons Panel

#region ugFeatureSamples events

        /// <summary>
        /// Sets up the feature-samples grid: one scroll region each way, columns resized to fit, no
        /// headers, borders, row selectors or editing, and no selection. Each band is then styled
        /// by key, and only the two sample bands re-enable single-cell selection.
        /// </summary>
        private void ugFeatureSamples_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            UltraGridLayout layout = e.Layout;
            UltraGridOverride ov = layout.Override;

            // Something about bands with columns of a custom type (SampleInfo)
            // also breaks scrolling. To disable the block-scroll behaviour, set
            // ScrollBounds to .ScrollToLastItem
            // ----------------------------------------------------------------
            layout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem;

            // One region each
            layout.MaxColScrollRegions = 1;
            layout.MaxRowScrollRegions = 1;

            layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns;

            // Turn off the row connectors
            layout.RowConnectorStyle = RowConnectorStyle.None;

            // Use immediate scrolling
            layout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;

            // Vertically align cell text to the center
            ov.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle;

            ov.RowSelectors = Infragistics.Win.DefaultableBoolean.False;

            // Rows are expanded by ugFeatureSamples_InitializeRow and PopulateFeatureSamplesGrid,
            // so the indicators are not needed.
            ov.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never;

            // Turn off the borders
            ov.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None;
            ov.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None;

            // Do not allow the user to edit
            ov.AllowUpdate = Infragistics.Win.DefaultableBoolean.False;

            // No selection by default
            ov.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None;
            ov.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None;
            ov.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None;
            // Selection stays off at this level. The "Samples" and "WhatsNewSamples" bands
            // override it to single-cell, so only sample cells can be selected, and those are what
            // UpdateSelectedFeatureSample reads.
            ov.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect;

            // Hide the cell tool tips
            ov.TipStyleCell = Infragistics.Win.UltraWinGrid.TipStyle.Hide;

            // Iterate through the bands and remove some formatting
            foreach (UltraGridBand band in layout.Bands)
            {
                band.ColHeadersVisible = false;

                switch (band.Key)
                {
                    case "FeatureSamplesByCategory":
                        {
                            band.Override.RowAppearance.BackColor = System.Drawing.Color.FromArgb(13, 24, 34);
                            band.Override.RowAppearance.ForeColor = Color.White;
                            band.Override.RowAppearance.FontData.SizeInPoints = 25f;

                            band.Override.CellSpacing = 15;

                            band.Indentation = 0;

                            // The Name column is only hidden, not removed;
                            // ugFeatureSamples_InitializeRow still reads its text to pick the
                            // category image and colour.
                            band.Columns["Name"].Hidden = true;

                            break;
                        }
                    case "SampleControls":
                        {
                            band.Override.RowAppearance.FontData.SizeInPoints = 20f;
                            break;
                        }
                    case "WhatsNewSamples":
                        {
                            band.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single;

                            // Each row's height is sized automatically, which the PerformAutoSize
                            // call in InitializeRow relies on.
                            band.Override.RowSizing = RowSizing.AutoFixed;

                            // Every What's New column is drawn through the container editor. Each
                            // cell value is pushed into the WhatsNewItem control's "Value"
                            // property to render the cell.
                            this.ultraControlContainerEditor1.RenderingControl = this.WhatsNewItem;
                            this.ultraControlContainerEditor1.RenderingControlPropertyName = "Value";
                            foreach (UltraGridColumn column in band.Columns)
                            {
                                column.EditorComponent = this.ultraControlContainerEditor1;
                            }

                            band.Override.RowAppearance.BackColor = Color.White;
                            band.Override.CellSpacing = 5;
                            break;
                        }
                    case "SampleFeatures":
                        {
                            band.Override.RowAppearance.FontData.SizeInPoints = 15f;
                            break;
                        }
                    case "Samples":
                        {
                            band.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single;

                            band.Override.RowAppearance.BackColor = Color.White;
                            band.Override.RowAppearance.FontData.SizeInPoints = 10.5f;
                            break;
                        }
                    default:
                        break;
                }
            }
        }

        /// <summary>
        /// Runs for each row as it is created: it expands the row and then styles it by band.
        /// </summary>
        private void ugFeatureSamples_InitializeRow(object sender, InitializeRowEventArgs e)
        {
            // Expand all rows by default
            e.Row.Expanded = true;

            switch (e.Row.Band.Key)
            {
                case "FeatureSamplesByCategory":
                    {
                        string categoryName = e.Row.Cells["Name"].Text;
                        e.Row.Cells["DisplayText"].Appearance.Image = Utilities.GetFeatureSampleControlCategoryImage(categoryName);
                        break;
                    }
                case "SampleFeatures":
                    {
                        // Two ParentRow steps reach the category row, so a SampleFeatures row is
                        // two levels below FeatureSamplesByCategory. The feature text takes the
                        // colour of its category.
                        string categoryName = e.Row.ParentRow.ParentRow.Cells["Name"].Text;
                        e.Row.Cells["Name"].Appearance.ForeColor = Utilities.GetFeatureSampleControlCategoryColor(categoryName);
                        break;
                    }
                case "WhatsNewSamples":
                case "Samples":
                    {
                        // Cells holding DBNull have no sample and are hidden. The row is then
                        // auto-sized to the cells that remain.
                        foreach (UltraGridCell cell in e.Row.Cells)
                        {
                            if (cell.Value is System.DBNull)
                            {
                                cell.Hidden = true;
                            }
                        }
                        e.Row.PerformAutoSize();
                        break;
                    }
                default:
                    break;
            }
        }

#endregion ugFeatureSamples events
	}
}

/*
 * Handles the main form's UI events: the tile views, the favorites tree and its toolbar, the
 * feature-sample filter tree and search box, and the virtual data source behind the feature-sample
 * grid. Tile clicks, application-bar buttons, favorites commands and preview buttons all lead to
 * LaunchSampleExe or to opening a C# or VB solution for a SampleInfo looked up in the shared
 * SampleData.Instance. Filter-tree checks and search text write into
 * SampleData.Instance.FeatureSamplesFilterCriteria and then call RefreshFilters. The grid's
 * InitializeDataRow stores an object in each row's Tag and sets child row counts, and
 * CellDataRequested later reads those Tags back, so a row must be initialized before its cells are
 * asked for. Drag-and-drop in the favorites tree goes through FavoritesTree_DragDrop_Helper, which
 * tracks the highlighted node and the drop line position between events.
 */
#region Using directives

using Infragistics.Win;
using Infragistics.Win.UltraMessageBox;
using Infragistics.Win.UltraWinDataSource;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinLiveTileView;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTree;
using SamplesBrowser.CreationFilters;
using SamplesBrowser.FeatureSampleData;
using SamplesBrowser.TreeDragDropHelpers;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

#endregion Using directives

namespace SamplesBrowser
{
    public partial class frmMain : Form
    {
        //
        // PRIVATE METHODS.
        //
        private void lvtMain_ExpandedStateChanging(object sender, Infragistics.Win.UltraWinLiveTileView.ExpandedStateChangingEventArgs e)
        {
            // Cancelling stops the control's own expand/collapse; the handler fakes a zoom by
            // resizing every tile instead.
            e.Cancel = true;

            // The creation filter's Zoomed flag is flipped so the expansion indicator it draws
            // follows the tile sizes changed below.
            this.LiveTileViewExpansionIndicatorCreationFilter.Zoomed =
                !this.LiveTileViewExpansionIndicatorCreationFilter.Zoomed;

            // Every group of the sender view is walked, so all tiles toggle together rather than
            // only those on screen.
            foreach (TileGroup g in ((IEnumerable<TileGroup>)((UltraLiveTileView)sender).Groups))
            {
                foreach (TileBase i in ((IEnumerable<TileBase>)g.Tiles))
                {
                    LiveTile c = i as LiveTile;

                    // OneByOne and FourByOne swap, so a second toggle restores the first layout;
                    // FourByTwo tiles, and any size without a case, keep their size.
                    switch (c.CurrentSize)
                    {
                        case TileSize.OneByOne:
                            {
                                c.CurrentSize = TileSize.FourByOne;
                                break;
                            }
                        case TileSize.FourByOne:
                            {
                                c.CurrentSize = TileSize.OneByOne;
                                break;
                            }
                        case TileSize.FourByTwo:
                            {
                                break;
                            }
                    }
                }
            }
        }

        /// <summary>
        /// This view never expands; the indicator is used to switch to the "Showcase Samples" tab,
        /// whose key must match the tab's key.
        /// </summary>
        private void ultraLiveTileView2_ExpandedStateChanging(object sender, Infragistics.Win.UltraWinLiveTileView.ExpandedStateChangingEventArgs e)
        {
            e.Cancel = true;
            this.ultraTabControl1.SelectedTab = this.ultraTabControl1.Tabs["Showcase Samples"];
        }

        /// <summary>
        /// Each click flips the splitter's collapsed state, so the same button both hides and shows
        /// the left pane.
        /// </summary>
        private void btnFeatureSamplesLeft_Click(object sender, EventArgs e)
        {
            this.splFeatureSamplesLeft.Collapsed = !this.splFeatureSamplesLeft.Collapsed;
        }

        /// <summary>
        /// The tile's Tag is the value GetSampleByName looks samples up by elsewhere in this file;
        /// it is handed as is to LaunchSampleExe, with lvtMain as the second argument.
        /// </summary>
        private void lvtShowcase_TileClick(object sender, Infragistics.Win.UltraWinLiveTileView.TileClickEventArgs e)
        {
            TileBase t = e.Tile;
            this.LaunchSampleExe(t.Tag, this.lvtMain);
        }

        /// <summary>
        /// Process.Start hands the web address to the shell, which opens it with the default
        /// handler.
        /// </summary>
        private void btnHelp_Click(object sender, EventArgs e)
        {
            Process.Start("http://www.infragistics.com/products/windows-forms/help/");
        }

        /// <summary>
        /// Data is saved on every close request; the handler never sets e.Cancel, so closing always
        /// continues.
        /// </summary>
        private void frmMain_FormClosing(object sender, FormClosingEventArgs e)
        {
            this.SaveData();
        }

        private void lvtShowcase_ApplicationBarInitializing(object sender, Infragistics.Win.UltraWinLiveTileView.ApplicationBarInitializingEventArgs e)
        {
            // With no tile under the request there is no sample to build buttons for, so no
            // application bar is shown.
            if (e.Tile == null)
            {
                e.Cancel = true;
                return;
            }

            // Default buttons are turned off, so only the buttons added below appear, in the order
            // launch, C#, VB, and each only when the sample supports it.
            e.ShowDefaultButtons = false;

            // The sample is found by the tile's Tag; the Can* flags below decide which buttons it
            // gets.
            SampleInfo si = SampleData.Instance.GetSampleByName(e.Tile.Tag);

            if (si.CanLaunchSampleExe)
            {
                ApplicationBarButton launchSample = new ApplicationBarButton();
                launchSample.Appearance.Normal.Image = Utilities.GetImageResource(CachedImage.ApplicationBarButtonLaunchSample);
                // These Key strings must match the case labels in
                // lvtShowcase_ApplicationBarButtonClick exactly, or the click does nothing.
                launchSample.Key = "Launch Sample";
                launchSample.Text = strings.LaunchSampleButtonText;
                e.ButtonsLeft.Add(launchSample);
            }

            if (si.CanOpenCSSample)
            {
                ApplicationBarButton launchCSharpSample = new ApplicationBarButton();
                launchCSharpSample.Appearance.Normal.Image = Utilities.GetImageResource(CachedImage.ApplicationBarButtonOpenCSSolution);
                launchCSharpSample.Key = "Open CS Solution";
                launchCSharpSample.Text = strings.OpenCSSolutionButtonText;
                e.ButtonsLeft.Add(launchCSharpSample);
            }

            if (si.CanOpenVBSample)
            {
                ApplicationBarButton launchVBSample = new ApplicationBarButton();
                launchVBSample.Appearance.Normal.Image = Utilities.GetImageResource(CachedImage.ApplicationBarButtonOpenVBSolution);
                launchVBSample.Key = "Open VB Solution";
                launchVBSample.Text = strings.OpenVBSolutionButtonText;
                e.ButtonsLeft.Add(launchVBSample);
            }
        }

        /// <summary>
        /// The sample is taken from the first selected tile, not from the event, so the click acts
        /// on the tile the bar was opened for only while that tile is selected first.
        /// </summary>
        private void lvtShowcase_ApplicationBarButtonClick(object sender, Infragistics.Win.UltraWinLiveTileView.ApplicationBarButtonClickEventArgs e)
        {
            UltraLiveTileView lvtShowcase = (UltraLiveTileView)sender;
            TileBase t = lvtShowcase.SelectedTiles[0];
            SampleInfo si = SampleData.Instance.GetSampleByName(t.Tag);
            String toolKey = e.Button.Key;

            // Keys are the ones set in lvtShowcase_ApplicationBarInitializing; a key with no case
            // is ignored. "Add to favorites" passes the tile's Tag as text with true as the second
            // argument.
            switch (toolKey)
            {
                case "Launch Sample":
                    this.LaunchSampleExe(si, this.lvtMain);
                    return;

                case "Open CS Solution":
                    si.OpenCSSolution();
                    break;

                case "Open VB Solution":
                    si.OpenVBSolution();
                    break;

                case "Add to favorites":
                    this.AddToFavorites(t.Tag.ToString(), true);
                    break;
            }
        }

        /// <summary>
        /// Only the Begin phase is cancelled, which is enough to stop tiles in the main view from
        /// ever being dragged into a new order.
        /// </summary>
        private void lvtMain_TileDragging(object sender, Infragistics.Win.UltraWinLiveTileView.TileDraggingEventArgs e)
        {
            DragPhase dragPhase = e.Phase;

            if (dragPhase == DragPhase.Begin)
            {
                e.Cancel = true;
            }
        }

        /// <summary>
        /// The bottom panel's child controls are laid out again whenever the panel changes size.
        /// </summary>
        private void pnlShowcaseSamplesBottom_Resize(object sender, EventArgs e)
        {
            this.ArrangeShowcaseSamplesBottomPanelControls();
        }

        /// <summary>
        /// Same as the showcase panel: layout is redone on each resize.
        /// </summary>
        private void pnlFeatureSamplesBottom_Resize(object sender, EventArgs e)
        {
            this.ArrangeFeatureSamplesBottomPanelControls();
        }

        private void ultraToolbarsManager1_ToolClick(object sender, Infragistics.Win.UltraWinToolbars.ToolClickEventArgs e)
        {
            // selNode is null when nothing is selected; the "New Folder" and "Paste" cases check
            // for that.
            UltraTreeNode selNode = GetSelectedFavoritesNode();
            string toolKey = e.Tool.Key;

            switch (toolKey)
            {
                #region Favorites Toolbar

                // Launch returns while the other cases break; both leave the handler with nothing
                // after the switch.
                case "Launch Sample":
                    this.LaunchSampleExe(selNode.Tag, this.lvtMain);
                    return;

                case "Open C# solution":
                    this.OpenCSSolution(selNode.Tag);
                    break;

                case "Open VB solution":
                    this.OpenVBSolution(selNode.Tag);
                    break;

                case "Delete":
                    // The node is removed only when the user answers OK; Cancel or closing the box
                    // leaves the tree unchanged.
                    if (UltraMessageBoxManager.Show(this, "Are you sure?", "Confirm?", MessageBoxButtons.OKCancel) != DialogResult.OK)
                    {
                        break;
                    }

                    selNode.Remove();
                    break;

                case "New Folder":
                    TreeNodesCollection tnc;

                    // The new folder goes under the selected node only when that node accepts
                    // pasted children; otherwise, or with nothing selected, it is added at the
                    // root.
                    if (selNode != null && selNode.AllowPasteResolved)
                    {
                        tnc = selNode.Nodes;
                    }
                    else
                    {
                        tnc = this.treFavorites.Nodes;
                    }

                    UltraTreeNode utn = tnc.Add();
                    utn.Text = "New Folder";
                    utn.Override.NodeAppearance.Image = Utilities.GetImageResource(CachedImage.TreeFolder);
                    // The node is made active and label editing is turned on before BeginEdit, so
                    // the rename starts on the new folder and the user can type its name at once.
                    this.treFavorites.ActiveNode = utn;
                    utn.Override.LabelEdit = Infragistics.Win.DefaultableBoolean.True;
                    this.treFavorites.PerformAction(UltraTreeAction.BeginEdit, false, false);
                    break;

                case "Cut":
                    this.treFavorites.CutSelectedNodes();
                    break;

                case "Copy":
                    this.treFavorites.CopySelectedNodes();
                    break;

                case "Paste":
                    // Pasting goes to the root when nothing is selected, or into the selected node
                    // when it accepts pasted children; otherwise the click is ignored.
                    if (selNode == null || selNode.AllowPasteResolved)
                    {
                        this.treFavorites.PasteNodes();
                    }
                    break;

                #endregion Favorites Toolbar
            }
        }

        private void ultraToolbarsManager1_BeforeToolDropdown(object sender, Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs e)
        {
            string popupKey = e.Tool.Key;

            switch (popupKey)
            {
                #region Favorites tree context menu

                case "FavoritesTreeContextMenu":
                    // The favorites context menu opens only when PrepareFavoritesContextMenu
                    // returns true.
                    e.Cancel = !PrepareFavoritesContextMenu();
                    break;

                    #endregion Favorites tree context menu
            }
        }

        private void treFavorites_MouseDown(object sender, MouseEventArgs e)
        {
            // A press on a node makes it active and selected, so toolbar and menu commands act on
            // the node under the pointer; a press on empty space clears both, leaving those
            // commands with no selected node.
            UltraTreeNode node = ((UltraTree)sender).GetNodeFromPoint(e.X, e.Y);

            if (node != null)
            {
                this.treFavorites.ActiveNode = node;
                node.Selected = true;
            }
            else
            {
                this.treFavorites.ActiveNode = null;
                this.treFavorites.SelectedNodes.Clear();
            }
        }

        private void treFavorites_MouseUp(object sender, MouseEventArgs e)
        {
            // Only the left button launches; a right click just selects (via MouseDown) for the
            // context menu.
            if (e.Button == MouseButtons.Left)
            {
                UltraTreeNode node = ((UltraTree)sender).GetNodeFromPoint(e.X, e.Y);

                // Nodes without a Tag, such as folders made by "New Folder", which get no Tag
                // here, are ignored.
                if (node != null && node.Tag != null)
                {
                    this.LaunchSampleExe(node.Tag, this.lvtMain);
                }
            }
        }

        private void btnShowcaseFavorites_Click(object sender, EventArgs e)
        {
            // The panel is shown when splFavorites is hidden and hidden when it is shown, so the
            // button toggles it.
            this.ShowFavoritesPanel(!this.splFavorites.Visible);
        }

        #region Favorites Drag'n'drop

        private void treFavorites_DragLeave(object sender, EventArgs e)
        {
            // Leaving the tree mid-drag removes the drop highlight so no stale marker stays drawn.
            this.FavoritesTree_DragDrop_Helper.ClearDropHighlight();
        }

        private void treFavorites_QueryContinueDrag(object sender, QueryContinueDragEventArgs e)
        {
            // Escape cancels the whole drag, and the highlight is cleared because DragDrop will
            // not run.
            if (e.EscapePressed)
            {
                e.Action = DragAction.Cancel;
                this.FavoritesTree_DragDrop_Helper.ClearDropHighlight();
            }
        }

        private void treFavorites_DragOver(object sender, DragEventArgs e)
        {
            // e.X and e.Y are screen coordinates; they are converted to tree client coordinates
            // before hit testing and before being handed to the helper.
            Point pos = ((Control)this.treFavorites).PointToClient(new Point(e.X, e.Y));

            UltraTreeNode node = null;
            node = this.treFavorites.GetNodeFromPoint(pos);

            // Over empty space nothing can be dropped, so the cursor shows no effect and the
            // highlight is removed.
            if (node == null)
            {
                e.Effect = DragDropEffects.None;
                this.FavoritesTree_DragDrop_Helper.ClearDropHighlight();
            }
            else
            {
                // The helper uses the pointer position within the node to pick the drop line
                // position that DragDrop reads later.
                this.FavoritesTree_DragDrop_Helper.SetDropHighlightNode(node, pos);
                e.Effect = DragDropEffects.Move;
            }
        }

        private void treFavorites_DragDrop(object sender, DragEventArgs e)
        {
            UltraTreeNode nodeToActivate = null;

            // The data is the selected-nodes collection passed by treFavorites_SelectionDragStart;
            // a sorted copy is moved so the nodes keep their tree order at the drop target.
            SelectedNodesCollection nodesToMove = (SelectedNodesCollection)e.Data.GetData(typeof(SelectedNodesCollection));
            nodesToMove = nodesToMove.Clone() as SelectedNodesCollection;
            nodesToMove.SortByPosition();

            UltraTreeNode immediateParentNode = this.FavoritesTree_DragDrop_Helper.DropHightLightNode;

            switch (this.FavoritesTree_DragDrop_Helper.DropLinePosition)
            {
                // dragged node will be added into the hightlight node as last child
                case DropLinePositionEnum.OnNode:
                    // Each node is appended as the last child of the highlighted node in order, so
                    // A then B end up as ..., A, B.
                    for (int i = 0; i <= nodesToMove.Count - 1; i++)
                    {
                        nodeToActivate = nodesToMove[i];
                        nodeToActivate.Reposition(immediateParentNode.Nodes);
                    }
                    break;

                // dragged node will be added below the hightlight node as it's next sibling
                case DropLinePositionEnum.BelowNode:
                    // The anchor moves to each node just placed, so dropping A and B below X gives
                    // X, A, B rather than X, B, A.
                    for (int i = 0; i <= nodesToMove.Count - 1; i++)
                    {
                        nodeToActivate = nodesToMove[i];
                        nodeToActivate.Reposition(immediateParentNode, NodePosition.Next);
                        immediateParentNode = nodeToActivate;
                    }
                    break;

                // dragged node will be added above the hightlight node as it's previous sibling
                case DropLinePositionEnum.AboveNode:
                    // Every node is placed right before the same anchor; in sorted order A then B
                    // this gives A, B, X.
                    for (int i = 0; i <= nodesToMove.Count - 1; i++)
                    {
                        nodeToActivate = nodesToMove[i];
                        nodeToActivate.Reposition(immediateParentNode, NodePosition.Previous);
                    }
                    break;
            }

            // Clear the drop highlight node.
            this.FavoritesTree_DragDrop_Helper.ClearDropHighlight();

            // activate and select the first dragged node
            this.treFavorites.ActiveNode = nodeToActivate;

            // nodeToActivate holds the last node moved, or null when nothing was moved, for
            // example with no drop position matched, in which case only the active node is
            // cleared.
            if (nodeToActivate != null)
            {
                nodeToActivate.Selected = true;
            }
        }

        /// <summary>
        /// The selected nodes collection is the drag data, read back by type in
        /// treFavorites_DragDrop; only a move is offered.
        /// </summary>
        private void treFavorites_SelectionDragStart(object sender, EventArgs e)
        {
            ((Control)this.treFavorites).DoDragDrop(this.treFavorites.SelectedNodes, DragDropEffects.Move);
        }

        #endregion Favorites Drag'n'drop

        #region Favorites Drag'n'drop helper

        private void ultraTree_DropHightLight_DrawFilter_QueryStateAllowedForNode(object sender, UltraTree_DragDrop_Helper.QueryStateAllowedForNodeEventArgs e)
        {
            // if not selected
            if (e.Node.Selected == false)
            {
                // Unselected nodes keep every drop state, including dropping onto the node; the
                // edge band is a third of the node height, e.g. 6 pixels for an 18-pixel node.
                this.FavoritesTree_DragDrop_Helper.EdgeSensitivity = e.Node.Bounds.Height / 3;
            }
            else
            {
                // we can allow just pre/pos
                e.StatesAllowed = DropLinePositionEnum.AboveNode | DropLinePositionEnum.BelowNode;

                // greater sensitivity for selected nodes because they can get dragged
                this.FavoritesTree_DragDrop_Helper.EdgeSensitivity = e.Node.Bounds.Height / 2;
            }
        }

        #endregion Favorites Drag'n'drop helper

        /// <summary>
        /// Tile groups in the main view can't be renamed or edited.
        /// </summary>
        private void lvtMain_GroupEnteringEditMode(object sender, Infragistics.Win.UltraWinLiveTileView.GroupEnteringEditModeEventArgs e)
        {
            e.Cancel = true;
        }

        private void treFilter_AfterCheckSynchronizationComplete(object sender, Infragistics.Win.UltraWinTree.AfterCheckSynchronizationCompleteEventArgs e)
        {
            // Each affected node is mapped by its key to the filter criteria; RefreshFilters runs
            // once after all of them, not once per node.
            foreach (UltraTreeNode node in e.AffectedNodes)
            {
                if (node.Key == "WhatsNew")
                {
                    switch (node.CheckedState)
                    {
                        // Indeterminate leaves ShowWhatsNew as it was; only a full check or
                        // uncheck changes it.
                        case CheckState.Indeterminate:
                            {
                                break;
                            }
                        case CheckState.Checked:
                            {
                                SampleData.Instance.FeatureSamplesFilterCriteria.ShowWhatsNew = true;
                                break;
                            }
                        case CheckState.Unchecked:
                            {
                                SampleData.Instance.FeatureSamplesFilterCriteria.ShowWhatsNew = false;
                                break;
                            }
                    }
                }
                else if (node.Key.StartsWith(CONTROL_PREFIX))
                {
                    // The part of the key after CONTROL_PREFIX is the control name stored in the
                    // filter set.
                    String controlName = node.Key.Substring(CONTROL_PREFIX.Length);

                    switch (node.CheckedState)
                    {
                        // A partly checked control node still counts as filtered in, since some of
                        // its children are checked.
                        case CheckState.Indeterminate:
                        case CheckState.Checked:
                            {
                                SampleData.Instance.FeatureSamplesFilterCriteria.FilteredInControls.Add(controlName);
                                break;
                            }
                        case CheckState.Unchecked:
                            {
                                SampleData.Instance.FeatureSamplesFilterCriteria.FilteredInControls.Remove(controlName);
                                break;
                            }
                    }
                }
                else if (node.Key.StartsWith(FEATURE_CATEGORY_PREFIX))
                {
                    // The part of the key after FEATURE_CATEGORY_PREFIX names the category; partly
                    // checked nodes again count as filtered in.
                    String featureCategory = node.Key.Substring(FEATURE_CATEGORY_PREFIX.Length);

                    switch (node.CheckedState)
                    {
                        case CheckState.Indeterminate:
                        case CheckState.Checked:
                            {
                                SampleData.Instance.FeatureSamplesFilterCriteria.FilteredInFeatureCategories.Add(featureCategory);
                                break;
                            }
                        case CheckState.Unchecked:
                            {
                                SampleData.Instance.FeatureSamplesFilterCriteria.FilteredInFeatureCategories.Remove(featureCategory);
                                break;
                            }
                    }
                }
            }

            this.RefreshFilters();
        }

        /// <summary>
        /// Cell values are served on demand from the object stored in the row's Tag by
        /// udsFeatureSamples_InitializeDataRow.
        /// </summary>
        private void udsFeatureSamples_CellDataRequested(object sender, Infragistics.Win.UltraWinDataSource.CellDataRequestedEventArgs e)
        {
            switch (e.Row.Band.Key)
            {
                case "FeatureSamplesByCategory":
                    SampleControlCategory sampleControlCategory = (SampleControlCategory)e.Row.Tag;

                    switch (e.Column.Key)
                    {
                        case "Name":
                            e.Data = sampleControlCategory.Name;
                            break;

                        case "DisplayText":
                            e.Data = sampleControlCategory.DisplayText;
                            break;
                    }

                    break;

                case "SampleControls":
                    SampleControl sampleControl = (SampleControl)e.Row.Tag;

                    switch (e.Column.Key)
                    {
                        case "Name":
                            e.Data = sampleControl.Name;
                            break;
                    }

                    break;

                case "WhatsNewSamples":
                    List<SampleInfo> whatsNewFeatureSamples = (List<SampleInfo>)e.Row.Tag;

                    // In sample bands a row holds one sample per column; column indexes past the
                    // row's list get null, which happens on the last rows when the samples don't
                    // fill every column.
                    if (e.Column.Index < whatsNewFeatureSamples.Count)
                    {
                        e.Data = whatsNewFeatureSamples[e.Column.Index];
                    }
                    else
                    {
                        e.Data = null;
                    }

                    break;

                case "SampleFeatures":
                    SampleFeature sampleFeature = (SampleFeature)e.Row.Tag;

                    switch (e.Column.Key)
                    {
                        case "Name":
                            e.Data = sampleFeature.Name;
                            break;
                    }

                    break;

                case "Samples":
                    List<SampleInfo> featureSamples = (List<SampleInfo>)e.Row.Tag;

                    if (e.Column.Index < featureSamples.Count)
                    {
                        e.Data = featureSamples[e.Column.Index];
                    }
                    else
                    {
                        e.Data = null;
                    }

                    break;
            }
        }

        /// <summary>
        /// Each row stores its data object in Tag and sets its child band counts from the
        /// FilteredInCount values, so only filtered-in items get rows.
        /// </summary>
        private void udsFeatureSamples_InitializeDataRow(object sender, Infragistics.Win.UltraWinDataSource.InitializeDataRowEventArgs e)
        {
            switch (e.Row.Band.Key)
            {
                case "FeatureSamplesByCategory":
                    // Top-level band.

                    // Store a reference to the SampleControlCategory represented by this row.
                    SampleControlCategory sampleControlCategory = SampleData.Instance.FeatureSamplesByCategory.GetVisibleItem(e.Row.Index);
                    e.Row.Tag = sampleControlCategory;

                    // Setup the child bands with their row counts.
                    e.Row.GetChildRows("SampleControls").SetCount(sampleControlCategory.SampleControls.FilteredInCount);

                    int whatsNewSampleCount = sampleControlCategory.WhatsNewSamples.FilteredInCount;
                    // What's New samples are packed several per row, so the child count is a row
                    // count from CalculateSampleRowCount, not the sample count.
                    int whatsNewSampleRowCount = this.CalculateSampleRowCount(whatsNewSampleCount);
                    e.Row.GetChildRows("WhatsNewSamples").SetCount(whatsNewSampleRowCount);

                    break;

                case "SampleControls":
                    // The sample controls are held in the tag of the sample control category row, find the one represented by this row.
                    SampleControl sampleControl = ((SampleControlCategory)e.Row.ParentRow.Tag).SampleControls.GetVisibleItem(e.Row.Index);
                    e.Row.Tag = sampleControl;

                    // Setup the child bands with their row counts.
                    e.Row.GetChildRows("SampleFeatures").SetCount(sampleControl.SampleFeatures.FilteredInCount);

                    break;

                case "WhatsNewSamples":
                    // The sample row is just a container to hold multiple WhatsNew samples.
                    SampleControlCategory containingSampleControlCategory = (SampleControlCategory)e.Row.ParentRow.Tag;
                    List<SampleInfo> whatsNewFeatureSamples = new List<SampleInfo>();

                    // Take the computed count of sample rows and compare each one against the total samples.
                    int bandRowCount = e.Row.ParentCollection.Count;

                    for (int j = 0; j < this.featureSamplesColumnCount; j++)
                    {
                        // Samples fill the grid column by column: row r, column j gets item r + j
                        // * rows. With 7 samples, 3 rows and 3 columns, row 0 gets 0, 3, 6, row 1
                        // gets 1, 4 and row 2 gets 2, 5.
                        int filteredInIndex = e.Row.Index + (j * bandRowCount);

                        if (filteredInIndex < containingSampleControlCategory.WhatsNewSamples.FilteredInCount)
                        {
                            SampleInfo s = containingSampleControlCategory.WhatsNewSamples.GetVisibleItem(filteredInIndex);
                            whatsNewFeatureSamples.Add(s);
                        }
                    }

                    e.Row.Tag = whatsNewFeatureSamples;
                    break;

                case "SampleFeatures":
                    // The sample features are held in the tag of the sample control row, find the one represented by this row.
                    SampleFeature sampleFeature = ((SampleControl)e.Row.ParentRow.Tag).SampleFeatures.GetVisibleItem(e.Row.Index);
                    e.Row.Tag = sampleFeature;

                    // Setup the child bands with their row counts.
                    int sampleCount = sampleFeature.Samples.FilteredInCount;
                    // As for What's New, the child count is the number of rows needed to hold the
                    // samples across the columns.
                    int sampleRowCount = this.CalculateSampleRowCount(sampleCount);
                    e.Row.GetChildRows("Samples").SetCount(sampleRowCount);

                    break;

                case "Samples":
                    // The sample row is just a container to hold multiple samples from the SampleFeature.
                    SampleFeature containingSampleFeature = (SampleFeature)e.Row.ParentRow.Tag;
                    List<SampleInfo> featureSamples = new List<SampleInfo>();

                    // Take the computed count of sample rows and compare each one against the total samples.
                    int rowCount = e.Row.ParentCollection.Count;

                    for (int j = 0; j < this.featureSamplesColumnCount; j++)
                    {
                        // Same column-major layout as the What's New band; indexes at or past
                        // FilteredInCount are skipped, so the list can be shorter than the column
                        // count.
                        int filteredInIndex = e.Row.Index + (j * rowCount);

                        if (filteredInIndex < containingSampleFeature.Samples.FilteredInCount)
                        {
                            SampleInfo s = containingSampleFeature.Samples.GetVisibleItem(filteredInIndex);
                            featureSamples.Add(s);
                        }
                    }

                    e.Row.Tag = featureSamples;
                    break;
            }
        }

        private void ugFeatureSamples_AfterSelectChange(object sender, Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs e)
        {
            // The selected sample and its preview are refreshed after every selection change in
            // the grid.
            this.UpdateSelectedFeatureSample();
        }

        private void btnLaunchSample_Click(object sender, EventArgs e)
        {
            // Nothing happens with no selection or a sample that can't be launched; a launched
            // sample is hosted in the preview panel's client area.
            if (this.SelectedFeatureSample != null && this.SelectedFeatureSample.CanLaunchSampleExe)
            {
                this.LaunchSampleExe(this.SelectedFeatureSample, this.pnlSamplePreview.ClientArea);
            }
        }

        private void txtSearch_TextChanged(object sender, EventArgs e)
        {
            // The trimmed, unescaped query is compared with the previous one to detect the start
            // and end of a search.
            String textSearchQuery = ((UltraTextEditor)sender).Text.Trim();

            // Starting a search (empty to non-empty) saves the What's New check state and unchecks
            // it; clearing the search (non-empty to empty) restores it. Edits that keep the box
            // non-empty change neither.
            if (String.IsNullOrEmpty(this.previousTextSearchQuery) && !String.IsNullOrEmpty(textSearchQuery))
            {
                UltraTreeNode whatsNewNode = this.treFilter.GetNodeByKey("WhatsNew");
                this.whatsNewVisibleBeforeTextSearch = whatsNewNode.CheckedState;
                whatsNewNode.CheckedState = CheckState.Unchecked;
            }
            else if (!String.IsNullOrEmpty(this.previousTextSearchQuery) && String.IsNullOrEmpty(textSearchQuery))
            {
                this.treFilter.GetNodeByKey("WhatsNew").CheckedState = this.whatsNewVisibleBeforeTextSearch;
            }

            this.previousTextSearchQuery = textSearchQuery;

            // Initialize the filter options.
            // Escape the provided values so that regex doesn't think they're meaningful symbols.
            textSearchQuery = textSearchQuery.Replace("\\", "\\\\");
            // Backslashes are doubled before any other escape is added, so the backslashes added
            // from here on are not doubled again; e.g. "a*b" becomes "a\*b".
            textSearchQuery = textSearchQuery.Replace(".", "\\.");
            textSearchQuery = textSearchQuery.Replace("$", "\\$");
            textSearchQuery = textSearchQuery.Replace("^", "\\^");
            textSearchQuery = textSearchQuery.Replace("[", "\\[");
            textSearchQuery = textSearchQuery.Replace("{", "\\{");
            textSearchQuery = textSearchQuery.Replace("(", "\\(");
            textSearchQuery = textSearchQuery.Replace("|", "\\|");
            textSearchQuery = textSearchQuery.Replace(")", "\\)");
            textSearchQuery = textSearchQuery.Replace("*", "\\*");
            textSearchQuery = textSearchQuery.Replace("+", "\\+");
            textSearchQuery = textSearchQuery.Replace("?", "\\?");

            // A non-empty single-word query is wrapped in asterisks, so "a.b" becomes "*a\.b*". A query
            // containing a space is passed on without wrapping.
            if (textSearchQuery.Length > 0 && !textSearchQuery.Contains(" "))
            {
                // A leading or trailing asterisk is added only when missing; an escaped "*" now
                // starts with a backslash, so it still gets wrapped.
                if (!textSearchQuery.StartsWith("*"))
                {
                    textSearchQuery = String.Format("*{0}", textSearchQuery);
                }

                if (!textSearchQuery.EndsWith("*"))
                {
                    textSearchQuery = String.Format("{0}*", textSearchQuery);
                }
            }

            // The text matches are rebuilt from scratch on each change; an empty query sets
            // HasTextFilter false so no text filtering applies.
            SampleData.Instance.FeatureSamplesFilterCriteria.FilteredInSamplesByText.Clear();
            SampleData.Instance.FeatureSamplesFilterCriteria.HasTextFilter = !String.IsNullOrEmpty(textSearchQuery);

            if (SampleData.Instance.FeatureSamplesFilterCriteria.HasTextFilter)
            {
                // Each matching code file is mapped to its samples; files with no mapping return
                // null and are skipped.
                IEnumerable<String> codeFileNames = SampleData.Instance.CodeSearch.GetMatchingFileNames(textSearchQuery);

                // The names are read inside the try, so an exception raised while enumerating
                // stops collecting but keeps the samples already added, and the filters still
                // refresh.
                try
                {
                    foreach (String codeFileName in codeFileNames)
                    {
                        List<SampleInfo> codeFileSampleNames = SampleData.Instance.GetSamplesFromCodeFileName(codeFileName);

                        if (codeFileSampleNames != null)
                        {
                            foreach (SampleInfo sample in codeFileSampleNames)
                            {
                                SampleData.Instance.FeatureSamplesFilterCriteria.FilteredInSamplesByText.Add(sample);
                            }
                        }
                    }
                }
                catch (NullReferenceException)
                {
                    // Code search can throw a null reference exception when walking the node tree up to the root.
                }
            }

            // Filters refresh on every keystroke, whether or not a text filter is active.
            this.RefreshFilters();
        }

        private void btnToggleRightPane_Click(object sender, EventArgs e)
        {
            // The right-hand preview pane is toggled open or closed.
            this.ToggleFeatureSamplesPreviewPanelExpansion();
        }

        private void btnToggleLeftPane_Click(object sender, EventArgs e)
        {
            // The left filter pane is toggled open or closed.
            this.ToggleFeatureSamplesLeftPanelExpansion();
        }

        private void btnSelectAll_Click(object sender, EventArgs e)
        {
            // Only the root nodes of the filter tree are set here; each change goes through the
            // tree's check handling like a user click.
            foreach (UltraTreeNode node in this.treFilter.Nodes)
            {
                node.CheckedState = CheckState.Checked;
            }
        }

        private void btnSelectNone_Click(object sender, EventArgs e)
        {
            // Root nodes are unchecked the same way as in btnSelectAll_Click.
            foreach (UltraTreeNode node in this.treFilter.Nodes)
            {
                node.CheckedState = CheckState.Unchecked;
            }
        }

        private void btnLaunchCSSolution_Click(object sender, EventArgs e)
        {
            // The resolved C# solution path is handed to the shell, which opens it with the
            // associated program.
            Process.Start(this.SelectedFeatureSample.SolutionFileNameCSResolved);
        }

        private void btnLaunchVBSolution_Click(object sender, EventArgs e)
        {
            // The resolved VB solution path is opened the same way as the C# one.
            Process.Start(this.SelectedFeatureSample.SolutionFileNameVBResolved);
        }
    }
}

/*
 * Runs a modal tool window that edits UltraTree override settings for one feature demo. ShowMe
 * stores the tree, its owning form and the feature item; InitializeDialog then fills cboOverrides
 * with the control-level override, level overrides 0 to 2 and, when a node is active, that node's
 * Nodes and node overrides. It copies the chosen override's values into the widgets and shows only
 * the panel for the feature type. Each widget handler reads cboOverrides.SelectedItem and writes
 * its value straight to that override, so changes apply to the live tree, while the layout panel
 * saves or loads the tree through a file dialog.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;
using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.UltraWinTree;
using UltraTree_MiscFeatures.Properties;

namespace UltraTree_NewFeatures
{
    public partial class frmControlPanel : System.Windows.Forms.Form
    {
        #region Private Variables

        /// <summary>
        /// Feature chosen by the caller; its FeatureType picks which panel InitializeDialog shows
        /// and whether cmdClose_Click refreshes tree metrics.
        /// </summary>
        private NewFeatureItem featureItemVal;

        /// <summary>
        /// Tree whose overrides and nodes every handler reads and changes; it is set in ShowMe
        /// before the dialog opens, and the handlers rely on that.
        /// </summary>
        private UltraTree treeControl;
        /// <summary>
        /// Form whose direct child controls are scanned for embeddable editor providers when the
        /// editor combo box is filled.
        /// </summary>
        private Form owningForm;

        #endregion Private Variables

        #region Public Members

        /// <summary>
        /// Entry point for the dialog. It stores the three references, builds the widgets, and only
        /// then hooks the check box events. It blocks until the dialog closes because it ends with
        /// ShowDialog.
        /// </summary>
        public void ShowMe(Form owningForm, UltraTree treeControl, NewFeatureItem featureItem, Point location)
        {
            // A missing argument or a feature type of None leaves nothing to edit, so the call
            // fails before any state is stored.
            if (treeControl == null || featureItem == null || owningForm == null || featureItem.FeatureType == NewFeatureType.None)
            {
                throw new System.Exception("Can't show ControlPanel.");
            }

            // Stored before InitializeDialog runs, because InitializeDialog and everything it
            // calls read these fields.
            this.featureItemVal = featureItem;
            this.treeControl = treeControl;
            this.owningForm = owningForm;

            this.Text = "ControlPanel - " + featureItem.Description;

            // Must run before HookCheckboxEvents. CheckStateChanged also fires when code sets
            // CheckState, so with the handlers hooked first, copying the override's values into
            // the boxes would write those same values straight back to the override.
            InitializeDialog();
            this.HookCheckboxEvents();
            // Places the window at the caller's point with the fixed size from FORM_WIDTH and
            // FORM_HEIGHT, overriding the size from the resources.
            this.SetBounds(location.X, location.Y, FORM_WIDTH, FORM_HEIGHT);

            // Modal, so ShowMe returns only after cmdClose_Click or the window's close box ends
            // the dialog.
            this.ShowDialog();
        }

        #endregion Public Members

        #region Private Members

        /// <summary>
        /// Rebuilds the override list, copies the first override's values into every widget, hides
        /// the feature panels and reveals the one that matches featureItemVal.FeatureType.
        /// </summary>
        private void InitializeDialog()
        {
            // Clear out all the overrides that are around...
            cboOverrides.Items.Clear();
            // Each entry pairs an override object with a display string; the handlers later cast
            // SelectedItem back to OverrideWrapper to reach the override.
            cboOverrides.Items.Add(new OverrideWrapper(treeControl.Override, Resources.ControlLevel));
            cboOverrides.Items.Add(new OverrideWrapper(treeControl.NodeLevelOverrides[0], Resources.LevelX + " 0"));
            cboOverrides.Items.Add(new OverrideWrapper(treeControl.NodeLevelOverrides[1], Resources.LevelX + " 1"));
            cboOverrides.Items.Add(new OverrideWrapper(treeControl.NodeLevelOverrides[2], Resources.LevelX + " 2"));

            // The two node-based entries exist only when a node is active, so the list holds
            // either four or six items.
            if (treeControl.ActiveNode != null)
            {
                cboOverrides.Items.Add(new OverrideWrapper(treeControl.ActiveNode.Nodes.Override, Resources.NodesCollection));
                cboOverrides.Items.Add(new OverrideWrapper(treeControl.ActiveNode.Override, "ActiveNode"));
            }

            // Changing the index from -1 to 0 raises cboOverrides_SelectedIndexChanged, which
            // already syncs the widgets, so the call below makes the sync run a second time.
            cboOverrides.SelectedIndex = 0;

            SynchronizeOverrideProperties();

            // Runs after the sync so that only the panel chosen by the switch below ends up
            // visible.
            HideAllPanels();

            // Saving and loading act on the whole tree rather than on one override, so the
            // override picker is disabled for that feature.
            if (featureItemVal.FeatureType == NewFeatureType.SavingLoadingLayouts)
            {
                grpOverride.Enabled = false;
            }
            else
            {
                grpOverride.Enabled = true;
            }

            // Every panel is moved to the same point, so whichever one is shown fills the same
            // slot in the window. A feature type with no case here leaves all panels hidden.
            switch (featureItemVal.FeatureType)
            {
                case NewFeatureType.CutCopyPaste:
                    pnlCutCopyPaste.Location = new Point(8, 72);
                    pnlCutCopyPaste.Visible = true;
                    break;
                case NewFeatureType.EmbeddableEditors:
                    // These two properties are already covered by the full sync above; calling
                    // them again repeats the combo box selection for the editor panel.
                    SynchronizeOverrideProperty(PropertyIds.EditorControl);
                    SynchronizeOverrideProperty(PropertyIds.ShowEditorButtons);
                    pnlEditorControl.Location = new Point(8, 72);
                    pnlEditorControl.Visible = true;
                    break;
                case NewFeatureType.InterNodeSpacing:
                    pnlInterNodeSpacing.Location = new Point(8, 72);
                    pnlInterNodeSpacing.Visible = true;
                    break;
                // Both feature types share the multiline panel, which holds the Multiline check
                // box and both max label size track bars.
                case NewFeatureType.MultilineNodes:
                case NewFeatureType.MaxLabelSizing:
                    pnlMultiline.Location = new Point(8, 72);
                    pnlMultiline.Visible = true;
                    break;
                case NewFeatureType.SavingLoadingLayouts:
                    // Save and Load stay disabled until a serialization radio button changes;
                    // optBinary_CheckedChanged then enables them. Clearing both options leaves
                    // neither format chosen at the start.
                    cmdSave.Enabled = false;
                    cmdLoad.Enabled = false;
                    optBinary.Checked = false;
                    optXml.Checked = false;
                    pnlSaveLoadLayout.Location = new Point(8, 72);
                    pnlSaveLoadLayout.Visible = true;
                    break;
                default:
                    break;
            }
        }

        /// <summary>
        /// Each handler maps a check box's three states onto a DefaultableBoolean on the selected
        /// override. Calling this again would add a second copy of each handler.
        /// </summary>
        private void HookCheckboxEvents()
        {
            chkAllowCopy.CheckStateChanged += new System.EventHandler(this.chkAllowCopy_CheckedStateChanged);
            chkAllowCut.CheckStateChanged += new System.EventHandler(this.chkAllowCut_CheckedStateChanged);
            chkAllowPaste.CheckStateChanged += new System.EventHandler(this.chkAllowPaste_CheckedStateChanged);
            chkMultiline.CheckStateChanged += new System.EventHandler(this.chkMultiline_CheckedStateChanged);
            chkUseEditor.CheckStateChanged += new EventHandler(chkUseEditor_CheckedStateChanged);
        }

        /// <summary>
        /// Only direct children of the form are checked. The five feature panels sit there, while
        /// grpOverride and cmdClose are not Panels and so stay visible.
        /// </summary>
        private void HideAllPanels()
        {
            // This just hides all the feature type panels, we will show the correct 
            // one later...
            foreach (object c in this.Controls)
            {
                Panel panel = c as Panel;

                if (panel != null)
                {
                    panel.Visible = false;
                }
            }
        }

        /// <summary>
        /// Index 0 always holds the None entry, and cboEditorControl_SelectedIndexChanged treats
        /// index 0 as "reset the editor control". Every other item is an editor provider found on
        /// the owning form.
        /// </summary>
        private void PopulateEditorControlComboBox()
        {
            cboEditorControl.Items.Clear();
            cboEditorControl.Items.Add(Resources.None);

            IProvidesEmbeddableEditor embeddableEditor = null;

            // Find all the Controls we could possibly use by iterating all the
            // Controls on the owning form...
            foreach (object c in owningForm.Controls)
            {
                // Only top-level controls of the owning form are tested, so a provider nested
                // inside a panel or group box on that form is not listed.
                embeddableEditor = c as IProvidesEmbeddableEditor;

                if (embeddableEditor != null)
                {
                    cboEditorControl.Items.Add(embeddableEditor);
                }
            }
        }
        /// <summary>
        /// Fills the combo box with every ShowEditorButtons enum value as a boxed item, so the sync
        /// can select the override's value by equality.
        /// </summary>
        private void PopulateShowEditorButtonsComboBox()
        {
            cboShowEditorButtons.Items.Clear();

            Array values = Enum.GetValues(typeof(ShowEditorButtons));

            // Enum.GetValues returns a one-dimensional array, so GetLength(0) is its element
            // count.
            for (int i = 0; i < values.GetLength(0); i++)
                cboShowEditorButtons.Items.Add(values.GetValue(i));
        }
        // this will just call SynchronizeOverrideProperty with an Id of 0, which
        // will make it call all the SynchProps
        private void SynchronizeOverrideProperties()
        {
            SynchronizeOverrideProperty(PropertyIds.Invalid);
        }

        /// <summary>
        /// Copies one override property into its widget, or every property when propertyId is
        /// Invalid. It reads the override picked in cboOverrides and does nothing when no entry is
        /// selected.
        /// </summary>
        private void SynchronizeOverrideProperty(PropertyIds propertyId)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                // Each three-state property maps True to Checked and False to Unchecked; any other
                // value, such as Default, shows as Indeterminate.
                if (propertyId == PropertyIds.Invalid ||
                                propertyId == PropertyIds.AllowCut)
                {
                    if (overrideWrapper.Override.AllowCut == DefaultableBoolean.True)
                    {
                        chkAllowCut.CheckState = CheckState.Checked;
                    }
                    else if (overrideWrapper.Override.AllowCut == DefaultableBoolean.False)
                    {
                        chkAllowCut.CheckState = CheckState.Unchecked;
                    }
                    else
                    {
                        chkAllowCut.CheckState = CheckState.Indeterminate;
                    }
                }

                if (propertyId == PropertyIds.Invalid ||
                                propertyId == PropertyIds.AllowCopy)
                {
                    if (overrideWrapper.Override.AllowCopy == DefaultableBoolean.True)
                    {
                        chkAllowCopy.CheckState = CheckState.Checked;
                    }
                    else if (overrideWrapper.Override.AllowCopy == DefaultableBoolean.False)
                    {
                        chkAllowCopy.CheckState = CheckState.Unchecked;
                    }
                    else
                    {
                        chkAllowCopy.CheckState = CheckState.Indeterminate;
                    }
                }

                if (propertyId == PropertyIds.Invalid ||
                                propertyId == PropertyIds.AllowPaste)
                {
                    if (overrideWrapper.Override.AllowPaste == DefaultableBoolean.True)
                    {
                        chkAllowPaste.CheckState = CheckState.Checked;
                    }
                    else if (overrideWrapper.Override.AllowPaste == DefaultableBoolean.False)
                    {
                        chkAllowPaste.CheckState = CheckState.Unchecked;
                    }
                    else
                    {
                        chkAllowPaste.CheckState = CheckState.Indeterminate;
                    }
                }

                if (propertyId == PropertyIds.Invalid ||
                                propertyId == PropertyIds.Multiline)
                {
                    if (overrideWrapper.Override.Multiline == DefaultableBoolean.True)
                    {
                        chkMultiline.CheckState = CheckState.Checked;
                    }
                    else if (overrideWrapper.Override.Multiline == DefaultableBoolean.False)
                    {
                        chkMultiline.CheckState = CheckState.Unchecked;
                    }
                    else
                    {
                        chkMultiline.CheckState = CheckState.Indeterminate;
                    }

                }

                if (propertyId == PropertyIds.Invalid ||
                                propertyId == PropertyIds.MaxLabelWidth)
                {
                    // A negative value is treated as unset. The track bar then shows 0 and the
                    // label says Default, so a bar at 0 can mean either a reset override or an
                    // explicit 0, and only the label tells them apart.
                    if (overrideWrapper.Override.MaxLabelWidth > -1)
                    {
                        // TrackBar.Value throws when given a number outside its range, and the
                        // designer sets that range to 0 through 300. Setting Value from code does
                        // not raise Scroll, so this does not write back to the override.
                        tbMaxLabelWidth.Value = overrideWrapper.Override.MaxLabelWidth;
                        lblMaxLabelWidth.Text = "MaxLabelWidth (" + tbMaxLabelWidth.Value + ")";
                    }
                    else
                    {
                        tbMaxLabelWidth.Value = 0;
                        lblMaxLabelWidth.Text = "MaxLabelWidth (Default)";
                    }
                }

                if (propertyId == PropertyIds.Invalid ||
                                propertyId == PropertyIds.MaxLabelHeight)
                {
                    if (overrideWrapper.Override.MaxLabelHeight > -1)
                    {
                        tbMaxLabelHeight.Value = overrideWrapper.Override.MaxLabelHeight;
                        lblMaxLabelHeight.Text = "MaxLabelHeight (" + tbMaxLabelHeight.Value + ")";
                    }
                    else
                    {
                        tbMaxLabelHeight.Value = 0;
                        lblMaxLabelHeight.Text = "MaxLabelHeight (Default)";
                    }
                }

                if (propertyId == PropertyIds.Invalid ||
                                propertyId == PropertyIds.NodeSpacingBefore)
                {
                    if (overrideWrapper.Override.NodeSpacingBefore > -1)
                    {
                        tbNodeSpacingBefore.Value = overrideWrapper.Override.NodeSpacingBefore;
                        lblNodeSpacingBefore.Text = "NodeSpacingBefore (" + tbNodeSpacingBefore.Value + ")";
                    }
                    else
                    {
                        tbNodeSpacingBefore.Value = 0;
                        lblNodeSpacingBefore.Text = "NodeSpacingBefore (Default)";
                    }
                }

                if (propertyId == PropertyIds.Invalid ||
                                propertyId == PropertyIds.NodeSpacingAfter)
                {
                    if (overrideWrapper.Override.NodeSpacingAfter > -1)
                    {
                        tbNodeSpacingAfter.Value = overrideWrapper.Override.NodeSpacingAfter;
                        lblNodeSpacingAfter.Text = "NodeSpacingAfter (" + tbNodeSpacingAfter.Value + ")";
                    }
                    else
                    {
                        tbNodeSpacingAfter.Value = 0;
                        lblNodeSpacingAfter.Text = "NodeSpacingAfter (Default)";
                    }
                }

                if (propertyId == PropertyIds.Invalid || propertyId == PropertyIds.EditorControl)
                {
                    // A count below 2 means only None, or nothing, is listed. For example, on an
                    // owning form with no providers the count stays at 1, so the form is scanned
                    // again on every sync.
                    if (cboEditorControl.Items.Count < 2)
                        this.PopulateEditorControlComboBox();

                    // Setting SelectedItem or SelectedIndex here raises
                    // cboEditorControl_SelectedIndexChanged, which writes the selection back to
                    // the override. When index 0 is chosen, that handler resets the override's
                    // editor control.
                    if (overrideWrapper.Override.EditorControl != null)
                    {
                        // Selects the combo item that is the override's editor control itself.
                        // If no item matches, SelectedIndex stays -1 and the fallback below picks
                        // index 0.
                        cboEditorControl.SelectedItem = overrideWrapper.Override.EditorControl;

                        if (cboEditorControl.SelectedIndex == -1)
                            cboEditorControl.SelectedIndex = 0;

                        // Shows the selected editor control's properties in the grid so they can
                        // be edited in place.
                        this.propertyGrid1.SelectedObject = cboEditorControl.SelectedItem;
                    }
                    else
                    {
                        // With no editor control on the override, None is selected and the
                        // property grid is emptied.
                        cboEditorControl.SelectedIndex = 0;
                        this.propertyGrid1.SelectedObject = null;
                    }
                }

                if (propertyId == PropertyIds.Invalid || propertyId == PropertyIds.UseEditor)
                {
                    if (overrideWrapper.Override.UseEditor == DefaultableBoolean.True)
                    {
                        chkUseEditor.CheckState = System.Windows.Forms.CheckState.Checked;
                    }
                    else if (overrideWrapper.Override.UseEditor == DefaultableBoolean.False)
                    {
                        chkUseEditor.CheckState = System.Windows.Forms.CheckState.Unchecked;
                    }
                    else
                    {
                        chkUseEditor.CheckState = System.Windows.Forms.CheckState.Indeterminate;
                    }
                }

                if (propertyId == PropertyIds.Invalid || propertyId == PropertyIds.ShowEditorButtons)
                {
                    // The enum list is filled only once per dialog instance, on the first sync
                    // that reaches this property.
                    if (cboShowEditorButtons.Items.Count == 0)
                        this.PopulateShowEditorButtonsComboBox();

                    // Matches the boxed enum item equal to the override's value. Setting it raises
                    // cboShowEditorButtons_SelectedIndexChanged, which stores the same value back.
                    cboShowEditorButtons.SelectedItem = overrideWrapper.Override.ShowEditorButtons;
                }
            }
        }
        #endregion Private Members

        #region Event Handlers

        // Closes the Dialog...
        private void cmdClose_Click(object sender, System.EventArgs e)
        {
            // Only the embeddable editors feature can change editor controls' settings, so only
            // that feature refreshes the tree's metrics on close.
            if (featureItemVal.FeatureType == NewFeatureType.EmbeddableEditors)
            {
                // Just in case we changed the SizeMode on the CheckEditor (we might want the 
                // next round of UltraTree features to see that the SizeMode had reverted)...
                treeControl.RefreshMetrics();
            }
            Close();
        }

        #region AllowedOperations panel Handlers

        // Syncs the changes to the state of the CheckBox with the Override object.
        private void chkAllowCut_CheckedStateChanged(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                // Indeterminate maps to Default, so the override falls back to whatever a broader
                // level provides instead of forcing True or False.
                overrideWrapper.Override.AllowCut = chkAllowCut.CheckState == CheckState.Checked ? DefaultableBoolean.True :
                                                                                   chkAllowCut.CheckState == CheckState.Unchecked ? DefaultableBoolean.False : DefaultableBoolean.Default;
            }
        }

        private void chkAllowCopy_CheckedStateChanged(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                overrideWrapper.Override.AllowCopy = chkAllowCopy.CheckState == CheckState.Checked ? DefaultableBoolean.True :
                                                                                    chkAllowCopy.CheckState == CheckState.Unchecked ? DefaultableBoolean.False : DefaultableBoolean.Default;
            }
        }

        private void chkAllowPaste_CheckedStateChanged(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                overrideWrapper.Override.AllowPaste = chkAllowPaste.CheckState == CheckState.Checked ? DefaultableBoolean.True :
                                                                                    chkAllowPaste.CheckState == CheckState.Unchecked ? DefaultableBoolean.False : DefaultableBoolean.Default;
            }
        }

        #endregion Allowed Operations Panel Event Handlers

        // when the combobox is changed to a new value, refresh the
        // checkboxes with the current state of the override on that level
        private void cboOverrides_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            // Refreshes every widget, not only the check boxes, because any property may differ
            // between override levels.
            SynchronizeOverrideProperties();
        }

        private void cmdCopySelectedNodes_Click_1(object sender, System.EventArgs e)
        {
            // An empty tree shows a message instead of copying anything.
            if (treeControl.Nodes.Count > 0)
            {
                // A tree bound to a data source returns here without copying and without any
                // message.
                if (treeControl.DataSource != null)
                    return;

                // With nothing selected, the first root node is selected so the copy has something
                // to act on.
                if (treeControl.SelectedNodes.Count == 0)
                    treeControl.Nodes[0].Selected = true;

                this.treeControl.CopySelectedNodes();
            }
            else
            {
                MessageBox.Show(Resources.NoNodesToCopy,
                    Resources.CannotCopyNodes, MessageBoxButtons.OK,
                    MessageBoxIcon.Asterisk);
            }
        }

        private void tbMaxLabelWidth_Scroll_1(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                // The user moved the bar, so the value becomes an explicit width, from 0 to 300,
                // and the label shows the number instead of Default.
                overrideWrapper.Override.MaxLabelWidth = tbMaxLabelWidth.Value;
                this.lblMaxLabelWidth.Text = "MaxLabelWidth (" + tbMaxLabelWidth.Value + ")";
            }
        }

        private void chkMultiline_CheckedStateChanged(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                overrideWrapper.Override.Multiline = chkMultiline.CheckState == CheckState.Checked ? DefaultableBoolean.True :
                                                                               chkMultiline.CheckState == CheckState.Unchecked ? DefaultableBoolean.False : DefaultableBoolean.Default;
            }
        }

        private void cmdResetMaxLabelHeight_Click(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                // Returns the property to its unset state; the sync then reads it as negative and
                // shows Default.
                overrideWrapper.Override.ResetMaxLabelHeight();
                this.lblMaxLabelHeight.Text = "MaxLabelHeight (Default)";
                // Setting Value from code does not raise Scroll, so moving the bar to 0 here
                // leaves the override in its reset state.
                this.tbMaxLabelHeight.Value = 0;
            }
        }

        private void cmdResetMaxLabelWidth_Click_1(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                overrideWrapper.Override.ResetMaxLabelWidth();
                this.lblMaxLabelWidth.Text = "MaxLabelWidth (Default)";
                this.tbMaxLabelWidth.Value = 0;
            }
        }

        private void tbMaxLabelHeight_Scroll(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                overrideWrapper.Override.MaxLabelHeight = this.tbMaxLabelHeight.Value;
                this.lblMaxLabelHeight.Text = "MaxLabelHeight (" + tbMaxLabelHeight.Value + ")";
            }
        }

        private void cmdCutSelectedNodes_Click_1(object sender, System.EventArgs e)
        {
            // Selects the first root node when nothing is selected. If the tree is empty,
            // CutSelectedNodes is still called with no selection.
            if (treeControl.SelectedNodes.Count == 0 && treeControl.Nodes.Count > 0)
                treeControl.Nodes[0].Selected = true;

            this.treeControl.CutSelectedNodes();
        }

        private void cmdPasteNodes_Click(object sender, System.EventArgs e)
        {
            // Pasting needs a target node, and the active node is used as that target.
            if (treeControl.ActiveNode == null)
            {
                MessageBox.Show(this, Resources.CannotPaste);
            }
            else
            {
                this.treeControl.PasteNodes(treeControl.ActiveNode);
            }
        }

        private void tbNodeSpacingBefore_Scroll(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                overrideWrapper.Override.NodeSpacingBefore = tbNodeSpacingBefore.Value;
                this.lblNodeSpacingBefore.Text = "NodeSpacingBefore (" + tbNodeSpacingBefore.Value + ")";
            }
        }

        private void tbNodeSpacingAfter_Scroll(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                overrideWrapper.Override.NodeSpacingAfter = tbNodeSpacingAfter.Value;
                this.lblNodeSpacingAfter.Text = "NodeSpacingAfter (" + tbNodeSpacingAfter.Value + ")";
            }
        }

        private void cmdResetNodeSpacingBefore_Click(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                overrideWrapper.Override.ResetNodeSpacingBefore();
                this.lblNodeSpacingBefore.Text = "NodeSpacingBefore (Default)";
                this.tbNodeSpacingBefore.Value = 0;
            }
        }

        private void cmdResetNodeSpacingAfter_Click(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                overrideWrapper.Override.ResetNodeSpacingAfter();
                this.lblNodeSpacingAfter.Text = "NodeSpacingAfter (Default)";
                this.tbNodeSpacingAfter.Value = 0;
            }
        }

        private void cboEditorControl_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                // Index 0 holds the None string, which is not a Control, so it fails this cast and
                // is handled by the branch below.
                Control editorControl = cboEditorControl.SelectedItem as Control;

                if (editorControl != null)
                {
                    this.propertyGrid1.SelectedObject = cboEditorControl.SelectedItem;
                    // Storing the control on the override changes how matching nodes are edited.
                    // The tree's element tree is then marked dirty so nodes are redrawn with the
                    // new editor.
                    overrideWrapper.Override.EditorControl = editorControl;

                    // UIElement is checked first so nothing is dirtied when the tree has no
                    // element to mark.
                    if (this.treeControl.UIElement != null)
                        this.treeControl.UIElement.DirtyChildElements(true);

                }
                else if (cboEditorControl.SelectedIndex == 0)
                {
                    // Choosing None clears the override's editor control instead of storing a
                    // string on it.
                    overrideWrapper.Override.ResetEditorControl();
                }
            }
        }

        private void chkUseEditor_CheckedStateChanged(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            if (overrideWrapper != null)
            {
                overrideWrapper.Override.UseEditor = chkUseEditor.CheckState == CheckState.Checked ? DefaultableBoolean.True :
                                                                              chkUseEditor.CheckState == CheckState.Unchecked ? DefaultableBoolean.False : DefaultableBoolean.Default;
            }
        }

        private void cboShowEditorButtons_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            OverrideWrapper overrideWrapper = cboOverrides.SelectedItem as OverrideWrapper;

            // SelectedItem is null while the list is empty or nothing is chosen. The cast on the
            // next line needs a boxed ShowEditorButtons value.
            if (overrideWrapper != null && cboShowEditorButtons.SelectedItem != null)
            {
                overrideWrapper.Override.ShowEditorButtons = (ShowEditorButtons)cboShowEditorButtons.SelectedItem;
            }
        }

        // *** Loading/Saving Layouts START ***

        private void optBinary_CheckedChanged(object sender, System.EventArgs e)
        {
            // The designer wires both radio buttons' CheckedChanged events to this handler, so
            // picking either format enables Save and Load.
            this.cmdSave.Enabled = true;
            this.cmdLoad.Enabled = true;
        }

        private void optXml_CheckedChanged(object sender, System.EventArgs e)
        {
            this.cmdSave.Enabled = true;
            this.cmdLoad.Enabled = true;
        }

        private void cmdSave_Click(object sender, System.EventArgs e)
        {
            string fileName = string.Empty;

            // Any state other than Binary checked is saved as XML.
            if (this.optBinary.Checked)
            {
                fileName = this.ShowFileDialog(SaveLoadLayoutType.Binary | SaveLoadLayoutType.Save);
                // ShowFileDialog returns an empty string on cancel, so a zero length means nothing
                // is written.
                if (fileName.Length > 0)
                    this.treeControl.SaveAsBinary(fileName);
            }
            else
            {
                fileName = this.ShowFileDialog(SaveLoadLayoutType.Xml | SaveLoadLayoutType.Save);
                if (fileName.Length > 0)
                    this.treeControl.SaveAsXml(fileName);
            }
        }

        private void cmdLoad_Click(object sender, System.EventArgs e)
        {
            string fileName = string.Empty;

            // The chosen format only sets the dialog's extension and filter; the load below tries
            // both formats whatever was picked.
            if (this.optBinary.Checked)
            {
                fileName = this.ShowFileDialog(SaveLoadLayoutType.Binary | SaveLoadLayoutType.Load);
            }
            else
            {
                fileName = this.ShowFileDialog(SaveLoadLayoutType.Xml | SaveLoadLayoutType.Load);
            }

            if (fileName.Length > 0)
            {
                // Nodes are cleared before either load attempt runs.
                treeControl.Nodes.Clear();

                #region Try to load the file as a binary file
                try
                {                    
                    // Any exception from the binary load, whatever its cause, moves on to the XML
                    // attempt.
                    this.treeControl.LoadFromBinary(fileName);
                }
                #endregion Try to load the file as a binary file

                #region If the file wasn't a binary file, try to load it as an XML file...
                catch
                {
                    try
                    {
                        // Reached only after the binary load threw; a second failure here ends in
                        // the message box below.
                        this.treeControl.LoadFromXml(fileName);
                    }
                    #region If we fail both attempts to load, show an error message
                    catch
                    {
                        // Every exception from both attempts ends in this message; none is passed
                        // on to the caller.
                        MessageBox.Show(Resources.LoadErrorMessage,
                            Resources.LoadErrorTitle);
                    }
                    #endregion If we fail both attempts to load, show an error message
                }
                #endregion If the file wasn't a binary file, try to load it as an XML file...
            }
        }

        /// <summary>
        /// Opens the save or open dialog set up for the requested format and returns the chosen
        /// path, or an empty string on cancel or when neither Save nor Load is set.
        /// </summary>
        private string ShowFileDialog(SaveLoadLayoutType layoutType)
        {
            // XML is the default extension; the Binary flag switches it. For example, Binary |
            // Save gives "bin", the filter "*.bin | *.*" and the proposed name
            // "UltraTreeLayout.bin".
            string defaultFileExtension = "xml";
            if ((layoutType & SaveLoadLayoutType.Binary) == SaveLoadLayoutType.Binary)
                defaultFileExtension = "bin";

            string fileFilter = string.Format("*.{0} | *.*", defaultFileExtension);

            // Save is tested before Load, so a value with both flags set opens the save dialog.
            if ((layoutType & SaveLoadLayoutType.Save) == SaveLoadLayoutType.Save)
            {
                this.saveFileDialog1.DefaultExt = defaultFileExtension;
                this.saveFileDialog1.Filter = fileFilter;
                this.saveFileDialog1.InitialDirectory = Application.StartupPath;
                this.saveFileDialog1.Title = Resources.SaveLayout;
                // Replaces the designer's "doc1" name on every call, so the proposed name always
                // matches the chosen format's extension.
                this.saveFileDialog1.FileName = string.Format("{0}.{1}", "UltraTreeLayout", defaultFileExtension);

                if (this.saveFileDialog1.ShowDialog() == DialogResult.OK)
                    return this.saveFileDialog1.FileName;
                else
                    return string.Empty;
            }
            else if ((layoutType & SaveLoadLayoutType.Load) == SaveLoadLayoutType.Load)
            {
                this.openFileDialog1.DefaultExt = defaultFileExtension;
                this.openFileDialog1.Filter = fileFilter;
                this.openFileDialog1.InitialDirectory = Application.StartupPath;
                this.openFileDialog1.Title = Resources.LoadLayout;
                // Cleared on every call so the open dialog starts without a name left from an
                // earlier load.
                this.openFileDialog1.FileName = string.Empty;

                if (this.openFileDialog1.ShowDialog() == DialogResult.OK)
                    return this.openFileDialog1.FileName;
                else
                    return string.Empty;
            }
            else
            {
                // Without a Save or Load flag no dialog is shown, and callers treat the empty
                // result as a cancel.
                return string.Empty;
            }
        }
        // *** Loading/Saving Layouts END ***

        #endregion Event Handlers

        #region Members
        private static readonly int FORM_WIDTH = 312;

        /// <summary>
        /// With FORM_WIDTH above, this fixes the window size that ShowMe passes to SetBounds,
        /// whatever size the resources apply.
        /// </summary>
        private static readonly int FORM_HEIGHT = 430;
        #endregion Members
    }
}

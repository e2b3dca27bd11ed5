/*
 * Implements a find dialog with two expandable option groups, where expanding or collapsing a
 * group resizes the form and moves the controls below it. FindDialog_Load measures each group's
 * expanded and collapsed heights and stores the differences in two fields. It then restores both
 * groups to expanded and only after that subscribes OnGroupBoxExpandedStateChanged, so the
 * measuring toggles resize nothing. That handler grows or shrinks the form by the stored
 * difference and shifts the form-level controls below the group. Separately, the chkUse check box
 * enables or disables the cmboUse combo.
 */
using System;

using Infragistics.Win;
using Infragistics.Win.Misc;

namespace UltraGroupBox_CS
{
    public class FindDialog : System.Windows.Forms.Form
    {
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmboFindWhat;
        private Infragistics.Win.Misc.UltraLabel lblFindWhat;
        private Infragistics.Win.Misc.UltraExpandableGroupBox grpFindOptions;
        private Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel1;
        private Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel2;
        private Infragistics.Win.Misc.UltraButton btnFindAll;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkMatchCase;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkMatchWholeWord;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkUse;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmboUse;
        private Infragistics.Win.Misc.UltraExpandableGroupBox grpResultOptions;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkDisplayFileNamesOnly;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkKeepModifiedFilesOpen;
        private System.ComponentModel.Container components = null;

        /// <summary>
        /// Pixel height a group gains when it expands. Set once in FindDialog_Load and read by
        /// OnGroupBoxExpandedStateChanged.
        /// </summary>
        private int heightFindOptionsDiff;
        private int heightResultOptionsDiff;

        public FindDialog()
        {
            // Required for Windows Form Designer support.
            InitializeComponent();
        }

        /// Clean up any resources being used.
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FindDialog));
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
            this.cmboFindWhat = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblFindWhat = new Infragistics.Win.Misc.UltraLabel();
            this.grpFindOptions = new Infragistics.Win.Misc.UltraExpandableGroupBox();
            this.ultraExpandableGroupBoxPanel1 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
            this.cmboUse = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.chkMatchWholeWord = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkMatchCase = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkUse = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.grpResultOptions = new Infragistics.Win.Misc.UltraExpandableGroupBox();
            this.ultraExpandableGroupBoxPanel2 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
            this.chkKeepModifiedFilesOpen = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkDisplayFileNamesOnly = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.btnFindAll = new Infragistics.Win.Misc.UltraButton();
            ((System.ComponentModel.ISupportInitialize)(this.cmboFindWhat)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grpFindOptions)).BeginInit();
            this.grpFindOptions.SuspendLayout();
            this.ultraExpandableGroupBoxPanel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmboUse)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkMatchWholeWord)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkMatchCase)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkUse)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grpResultOptions)).BeginInit();
            this.grpResultOptions.SuspendLayout();
            this.ultraExpandableGroupBoxPanel2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkKeepModifiedFilesOpen)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisplayFileNamesOnly)).BeginInit();
            this.SuspendLayout();
            // 
            // cmboFindWhat
            // 
            valueListItem1.DataValue = "ValueListItem0";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "ValueListItem1";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            valueListItem3.DataValue = "ValueListItem2";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            this.cmboFindWhat.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2,
            valueListItem3});
            resources.ApplyResources(this.cmboFindWhat, "cmboFindWhat");
            this.cmboFindWhat.Name = "cmboFindWhat";
            // 
            // lblFindWhat
            // 
            resources.ApplyResources(this.lblFindWhat, "lblFindWhat");
            this.lblFindWhat.Name = "lblFindWhat";
            // 
            // grpFindOptions
            // 
            this.grpFindOptions.Controls.Add(this.ultraExpandableGroupBoxPanel1);
            this.grpFindOptions.ExpandedSize = new System.Drawing.Size(280, 168);
            resources.ApplyResources(this.grpFindOptions, "grpFindOptions");
            this.grpFindOptions.Name = "grpFindOptions";
            // 
            // ultraExpandableGroupBoxPanel1
            // 
            this.ultraExpandableGroupBoxPanel1.Controls.Add(this.cmboUse);
            this.ultraExpandableGroupBoxPanel1.Controls.Add(this.chkMatchWholeWord);
            this.ultraExpandableGroupBoxPanel1.Controls.Add(this.chkMatchCase);
            this.ultraExpandableGroupBoxPanel1.Controls.Add(this.chkUse);
            resources.ApplyResources(this.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1");
            this.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1";
            // 
            // cmboUse
            // 
            this.cmboUse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            valueListItem4.DataValue = "ValueListItem1";
            resources.ApplyResources(valueListItem4, "valueListItem4");
            valueListItem4.ForceApplyResources = "";
            valueListItem5.DataValue = "ValueListItem0";
            resources.ApplyResources(valueListItem5, "valueListItem5");
            valueListItem5.ForceApplyResources = "";
            this.cmboUse.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem4,
            valueListItem5});
            resources.ApplyResources(this.cmboUse, "cmboUse");
            this.cmboUse.Name = "cmboUse";
            // 
            // chkMatchWholeWord
            // 
            resources.ApplyResources(this.chkMatchWholeWord, "chkMatchWholeWord");
            this.chkMatchWholeWord.Name = "chkMatchWholeWord";
            // 
            // chkMatchCase
            // 
            resources.ApplyResources(this.chkMatchCase, "chkMatchCase");
            this.chkMatchCase.Name = "chkMatchCase";
            // 
            // chkUse
            // 
            this.chkUse.Checked = true;
            this.chkUse.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkUse, "chkUse");
            this.chkUse.Name = "chkUse";
            this.chkUse.CheckedChanged += new System.EventHandler(this.chkUse_CheckedChanged);
            // 
            // grpResultOptions
            // 
            this.grpResultOptions.Controls.Add(this.ultraExpandableGroupBoxPanel2);
            this.grpResultOptions.ExpandedSize = new System.Drawing.Size(280, 168);
            resources.ApplyResources(this.grpResultOptions, "grpResultOptions");
            this.grpResultOptions.Name = "grpResultOptions";
            // 
            // ultraExpandableGroupBoxPanel2
            // 
            this.ultraExpandableGroupBoxPanel2.Controls.Add(this.chkKeepModifiedFilesOpen);
            this.ultraExpandableGroupBoxPanel2.Controls.Add(this.chkDisplayFileNamesOnly);
            resources.ApplyResources(this.ultraExpandableGroupBoxPanel2, "ultraExpandableGroupBoxPanel2");
            this.ultraExpandableGroupBoxPanel2.Name = "ultraExpandableGroupBoxPanel2";
            // 
            // chkKeepModifiedFilesOpen
            // 
            resources.ApplyResources(this.chkKeepModifiedFilesOpen, "chkKeepModifiedFilesOpen");
            this.chkKeepModifiedFilesOpen.Name = "chkKeepModifiedFilesOpen";
            // 
            // chkDisplayFileNamesOnly
            // 
            resources.ApplyResources(this.chkDisplayFileNamesOnly, "chkDisplayFileNamesOnly");
            this.chkDisplayFileNamesOnly.Name = "chkDisplayFileNamesOnly";
            // 
            // btnFindAll
            // 
            resources.ApplyResources(this.btnFindAll, "btnFindAll");
            this.btnFindAll.Name = "btnFindAll";
            // 
            // $this
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.btnFindAll);
            this.Controls.Add(this.grpResultOptions);
            this.Controls.Add(this.grpFindOptions);
            this.Controls.Add(this.lblFindWhat);
            this.Controls.Add(this.cmboFindWhat);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            this.Name = "FindDialog";
            this.Load += new System.EventHandler(this.FindDialog_Load);
            ((System.ComponentModel.ISupportInitialize)(this.cmboFindWhat)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grpFindOptions)).EndInit();
            this.grpFindOptions.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel1.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmboUse)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkMatchWholeWord)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkMatchCase)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkUse)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grpResultOptions)).EndInit();
            this.grpResultOptions.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkKeepModifiedFilesOpen)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisplayFileNamesOnly)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
        #endregion

        private void FindDialog_Load(object sender, System.EventArgs e)
        {
            // Forces both groups open so the heights measured next are the expanded ones, whatever
            // state the designer left.
            this.grpFindOptions.Expanded = true;
            this.grpResultOptions.Expanded = true;

            // Save heights
            int expandedHeight1 = this.grpFindOptions.Height;
            int expandedHeight2 = this.grpResultOptions.Height;

            // Collapse groups, save heights
            this.grpFindOptions.Expanded = false;
            this.grpResultOptions.Expanded = false;

            int collapsedHeight1 = this.grpFindOptions.Height;
            int collapsedHeight2 = this.grpResultOptions.Height;

            // Difference between expanded and collapsed height; for example, 168 expanded and 20
            // collapsed gives 148.
            this.heightFindOptionsDiff = expandedHeight1 - collapsedHeight1;
            this.heightResultOptionsDiff = expandedHeight2 - collapsedHeight2;

            // Reset expanded state
            this.grpFindOptions.Expanded = true;
            this.grpResultOptions.Expanded = true;

            // Add event handler so we know when to shift other control
            this.grpFindOptions.ExpandedStateChanged += new System.EventHandler(this.OnGroupBoxExpandedStateChanged);
            this.grpResultOptions.ExpandedStateChanged += new System.EventHandler(this.OnGroupBoxExpandedStateChanged);
        }

        private void OnGroupBoxExpandedStateChanged(object sender, EventArgs e)
        {
            UltraExpandableGroupBox groupbox = sender as UltraExpandableGroupBox;
            // Ignores any sender that is not an expandable group box.
            if (null == groupbox)
                return;

            // Determine how big we need to resize the form
            int shiftHeight = (groupbox == this.grpFindOptions) ? this.heightFindOptionsDiff : this.heightResultOptionsDiff;

            // On collapse the shift is negated, e.g. 148 becomes -148, so the form shrinks and
            // lower controls move up.
            if (!groupbox.Expanded)
            {
                // If it's not expanded we're resizing the form to be smaller, so flip the shiftHeight
                shiftHeight = shiftHeight * -1;
            }

            // Make form larger or smaller
            this.Height += shiftHeight;

            // Now shift other controls that need to be moved
            foreach (System.Windows.Forms.Control ctrl in this.Controls)
            {
                // Compares top edges in form coordinates. The changed group itself has the same Y
                // and stays put, and only direct children of the form are visited, so controls
                // inside the panels are not moved.
                if (groupbox.Location.Y < ctrl.Location.Y)
                { // This control is lower and needs to be shifted
                    ctrl.Location = new System.Drawing.Point(ctrl.Location.X, ctrl.Location.Y + shiftHeight);
                }
            }
        }

        private void chkUse_CheckedChanged(object sender, System.EventArgs e)
        {
            // The combo is usable only while the check box is checked. This runs only on a change,
            // so the combo's initial state comes from InitializeComponent.
            cmboUse.Enabled = chkUse.Checked;
        }
    }
}

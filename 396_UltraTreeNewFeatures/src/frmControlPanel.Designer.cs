namespace UltraTree_NewFeatures
{
    partial class frmControlPanel
    {
        private System.Windows.Forms.ComboBox cboOverrides;
        private System.Windows.Forms.Button cmdClose;
        private System.Windows.Forms.Panel pnlCutCopyPaste;
        private System.Windows.Forms.Button cmdPasteNodes;
        private System.Windows.Forms.Button cmdCopySelectedNodes;
        private System.Windows.Forms.Button cmdCutSelectedNodes;
        private System.Windows.Forms.CheckBox chkAllowPaste;
        private System.Windows.Forms.CheckBox chkAllowCopy;
        private System.Windows.Forms.CheckBox chkAllowCut;
        private System.Windows.Forms.Panel pnlMultiline;
        private System.Windows.Forms.Button cmdResetMaxLabelHeight;
        private System.Windows.Forms.Button cmdResetMaxLabelWidth;
        private System.Windows.Forms.CheckBox chkMultiline;
        private System.Windows.Forms.Label lblMaxLabelHeight;
        private System.Windows.Forms.TrackBar tbMaxLabelHeight;
        private System.Windows.Forms.Label lblMaxLabelWidth;
        private System.Windows.Forms.TrackBar tbMaxLabelWidth;
        private System.Windows.Forms.Panel pnlInterNodeSpacing;
        private System.Windows.Forms.Button cmdResetNodeSpacingAfter;
        private System.Windows.Forms.Button cmdResetNodeSpacingBefore;
        private System.Windows.Forms.Label lblNodeSpacingAfter;
        private System.Windows.Forms.TrackBar tbNodeSpacingAfter;
        private System.Windows.Forms.Label lblNodeSpacingBefore;
        private System.Windows.Forms.TrackBar tbNodeSpacingBefore;
        private System.Windows.Forms.Label lblEditorControl;
        private System.Windows.Forms.PropertyGrid propertyGrid1;
        private System.Windows.Forms.ComboBox cboEditorControl;
        private System.Windows.Forms.Panel pnlEditorControl;
        private System.Windows.Forms.CheckBox chkUseEditor;
        private System.Windows.Forms.Label lblShowEditorButtons;
        private System.Windows.Forms.ComboBox cboShowEditorButtons;
        private System.Windows.Forms.RadioButton optBinary;
        private System.Windows.Forms.RadioButton optXml;
        private System.Windows.Forms.Button cmdSave;
        private System.Windows.Forms.Button cmdLoad;
        private System.Windows.Forms.OpenFileDialog openFileDialog1;
        private System.Windows.Forms.SaveFileDialog saveFileDialog1;
        private System.Windows.Forms.Panel pnlSaveLoadLayout;
        private System.Windows.Forms.GroupBox grpOverride;
        private System.Windows.Forms.GroupBox grpSerializationType;

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        /// <summary>
        /// Initializes a new instance of the <see cref="frmControlPanel"/> class.
        /// </summary>
        public frmControlPanel()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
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

        /// <summary>
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmControlPanel));
            this.grpOverride = new System.Windows.Forms.GroupBox();
            this.cboOverrides = new System.Windows.Forms.ComboBox();
            this.cmdClose = new System.Windows.Forms.Button();
            this.pnlCutCopyPaste = new System.Windows.Forms.Panel();
            this.cmdPasteNodes = new System.Windows.Forms.Button();
            this.cmdCopySelectedNodes = new System.Windows.Forms.Button();
            this.cmdCutSelectedNodes = new System.Windows.Forms.Button();
            this.chkAllowPaste = new System.Windows.Forms.CheckBox();
            this.chkAllowCopy = new System.Windows.Forms.CheckBox();
            this.chkAllowCut = new System.Windows.Forms.CheckBox();
            this.pnlMultiline = new System.Windows.Forms.Panel();
            this.cmdResetMaxLabelHeight = new System.Windows.Forms.Button();
            this.cmdResetMaxLabelWidth = new System.Windows.Forms.Button();
            this.chkMultiline = new System.Windows.Forms.CheckBox();
            this.lblMaxLabelHeight = new System.Windows.Forms.Label();
            this.tbMaxLabelHeight = new System.Windows.Forms.TrackBar();
            this.lblMaxLabelWidth = new System.Windows.Forms.Label();
            this.tbMaxLabelWidth = new System.Windows.Forms.TrackBar();
            this.pnlInterNodeSpacing = new System.Windows.Forms.Panel();
            this.cmdResetNodeSpacingAfter = new System.Windows.Forms.Button();
            this.cmdResetNodeSpacingBefore = new System.Windows.Forms.Button();
            this.lblNodeSpacingAfter = new System.Windows.Forms.Label();
            this.tbNodeSpacingAfter = new System.Windows.Forms.TrackBar();
            this.lblNodeSpacingBefore = new System.Windows.Forms.Label();
            this.tbNodeSpacingBefore = new System.Windows.Forms.TrackBar();
            this.pnlEditorControl = new System.Windows.Forms.Panel();
            this.cboShowEditorButtons = new System.Windows.Forms.ComboBox();
            this.lblShowEditorButtons = new System.Windows.Forms.Label();
            this.chkUseEditor = new System.Windows.Forms.CheckBox();
            this.propertyGrid1 = new System.Windows.Forms.PropertyGrid();
            this.cboEditorControl = new System.Windows.Forms.ComboBox();
            this.lblEditorControl = new System.Windows.Forms.Label();
            this.pnlSaveLoadLayout = new System.Windows.Forms.Panel();
            this.cmdLoad = new System.Windows.Forms.Button();
            this.grpSerializationType = new System.Windows.Forms.GroupBox();
            this.optXml = new System.Windows.Forms.RadioButton();
            this.optBinary = new System.Windows.Forms.RadioButton();
            this.cmdSave = new System.Windows.Forms.Button();
            this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
            this.saveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
            this.grpOverride.SuspendLayout();
            this.pnlCutCopyPaste.SuspendLayout();
            this.pnlMultiline.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbMaxLabelHeight)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbMaxLabelWidth)).BeginInit();
            this.pnlInterNodeSpacing.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbNodeSpacingAfter)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbNodeSpacingBefore)).BeginInit();
            this.pnlEditorControl.SuspendLayout();
            this.pnlSaveLoadLayout.SuspendLayout();
            this.grpSerializationType.SuspendLayout();
            this.SuspendLayout();
            // 
            // grpOverride
            // 
            this.grpOverride.Controls.Add(this.cboOverrides);
            resources.ApplyResources(this.grpOverride, "grpOverride");
            this.grpOverride.Name = "grpOverride";
            this.grpOverride.TabStop = false;
            // 
            // cboOverrides
            // 
            resources.ApplyResources(this.cboOverrides, "cboOverrides");
            this.cboOverrides.Name = "cboOverrides";
            this.cboOverrides.SelectedIndexChanged += new System.EventHandler(this.cboOverrides_SelectedIndexChanged);
            // 
            // cmdClose
            // 
            resources.ApplyResources(this.cmdClose, "cmdClose");
            this.cmdClose.Name = "cmdClose";
            this.cmdClose.Click += new System.EventHandler(this.cmdClose_Click);
            // 
            // pnlCutCopyPaste
            // 
            this.pnlCutCopyPaste.Controls.Add(this.cmdPasteNodes);
            this.pnlCutCopyPaste.Controls.Add(this.cmdCopySelectedNodes);
            this.pnlCutCopyPaste.Controls.Add(this.cmdCutSelectedNodes);
            this.pnlCutCopyPaste.Controls.Add(this.chkAllowPaste);
            this.pnlCutCopyPaste.Controls.Add(this.chkAllowCopy);
            this.pnlCutCopyPaste.Controls.Add(this.chkAllowCut);
            resources.ApplyResources(this.pnlCutCopyPaste, "pnlCutCopyPaste");
            this.pnlCutCopyPaste.Name = "pnlCutCopyPaste";
            // 
            // cmdPasteNodes
            // 
            resources.ApplyResources(this.cmdPasteNodes, "cmdPasteNodes");
            this.cmdPasteNodes.Name = "cmdPasteNodes";
            this.cmdPasteNodes.Click += new System.EventHandler(this.cmdPasteNodes_Click);
            // 
            // cmdCopySelectedNodes
            // 
            resources.ApplyResources(this.cmdCopySelectedNodes, "cmdCopySelectedNodes");
            this.cmdCopySelectedNodes.Name = "cmdCopySelectedNodes";
            this.cmdCopySelectedNodes.Click += new System.EventHandler(this.cmdCopySelectedNodes_Click_1);
            // 
            // cmdCutSelectedNodes
            // 
            resources.ApplyResources(this.cmdCutSelectedNodes, "cmdCutSelectedNodes");
            this.cmdCutSelectedNodes.Name = "cmdCutSelectedNodes";
            this.cmdCutSelectedNodes.Click += new System.EventHandler(this.cmdCutSelectedNodes_Click_1);
            // 
            // chkAllowPaste
            // 
            resources.ApplyResources(this.chkAllowPaste, "chkAllowPaste");
            this.chkAllowPaste.Name = "chkAllowPaste";
            this.chkAllowPaste.ThreeState = true;
            // 
            // chkAllowCopy
            // 
            resources.ApplyResources(this.chkAllowCopy, "chkAllowCopy");
            this.chkAllowCopy.Name = "chkAllowCopy";
            this.chkAllowCopy.ThreeState = true;
            // 
            // chkAllowCut
            // 
            resources.ApplyResources(this.chkAllowCut, "chkAllowCut");
            this.chkAllowCut.Name = "chkAllowCut";
            this.chkAllowCut.ThreeState = true;
            // 
            // pnlMultiline
            // 
            this.pnlMultiline.Controls.Add(this.cmdResetMaxLabelHeight);
            this.pnlMultiline.Controls.Add(this.cmdResetMaxLabelWidth);
            this.pnlMultiline.Controls.Add(this.chkMultiline);
            this.pnlMultiline.Controls.Add(this.lblMaxLabelHeight);
            this.pnlMultiline.Controls.Add(this.tbMaxLabelHeight);
            this.pnlMultiline.Controls.Add(this.lblMaxLabelWidth);
            this.pnlMultiline.Controls.Add(this.tbMaxLabelWidth);
            resources.ApplyResources(this.pnlMultiline, "pnlMultiline");
            this.pnlMultiline.Name = "pnlMultiline";
            // 
            // cmdResetMaxLabelHeight
            // 
            resources.ApplyResources(this.cmdResetMaxLabelHeight, "cmdResetMaxLabelHeight");
            this.cmdResetMaxLabelHeight.Name = "cmdResetMaxLabelHeight";
            this.cmdResetMaxLabelHeight.Click += new System.EventHandler(this.cmdResetMaxLabelHeight_Click);
            // 
            // cmdResetMaxLabelWidth
            // 
            resources.ApplyResources(this.cmdResetMaxLabelWidth, "cmdResetMaxLabelWidth");
            this.cmdResetMaxLabelWidth.Name = "cmdResetMaxLabelWidth";
            this.cmdResetMaxLabelWidth.Click += new System.EventHandler(this.cmdResetMaxLabelWidth_Click_1);
            // 
            // chkMultiline
            // 
            resources.ApplyResources(this.chkMultiline, "chkMultiline");
            this.chkMultiline.Name = "chkMultiline";
            this.chkMultiline.ThreeState = true;
            // 
            // lblMaxLabelHeight
            // 
            resources.ApplyResources(this.lblMaxLabelHeight, "lblMaxLabelHeight");
            this.lblMaxLabelHeight.Name = "lblMaxLabelHeight";
            // 
            // tbMaxLabelHeight
            // 
            resources.ApplyResources(this.tbMaxLabelHeight, "tbMaxLabelHeight");
            this.tbMaxLabelHeight.Maximum = 300;
            this.tbMaxLabelHeight.Name = "tbMaxLabelHeight";
            this.tbMaxLabelHeight.TickStyle = System.Windows.Forms.TickStyle.None;
            this.tbMaxLabelHeight.Scroll += new System.EventHandler(this.tbMaxLabelHeight_Scroll);
            // 
            // lblMaxLabelWidth
            // 
            resources.ApplyResources(this.lblMaxLabelWidth, "lblMaxLabelWidth");
            this.lblMaxLabelWidth.Name = "lblMaxLabelWidth";
            // 
            // tbMaxLabelWidth
            // 
            resources.ApplyResources(this.tbMaxLabelWidth, "tbMaxLabelWidth");
            this.tbMaxLabelWidth.Maximum = 300;
            this.tbMaxLabelWidth.Name = "tbMaxLabelWidth";
            this.tbMaxLabelWidth.TickStyle = System.Windows.Forms.TickStyle.None;
            this.tbMaxLabelWidth.Scroll += new System.EventHandler(this.tbMaxLabelWidth_Scroll_1);
            // 
            // pnlInterNodeSpacing
            // 
            this.pnlInterNodeSpacing.Controls.Add(this.cmdResetNodeSpacingAfter);
            this.pnlInterNodeSpacing.Controls.Add(this.cmdResetNodeSpacingBefore);
            this.pnlInterNodeSpacing.Controls.Add(this.lblNodeSpacingAfter);
            this.pnlInterNodeSpacing.Controls.Add(this.tbNodeSpacingAfter);
            this.pnlInterNodeSpacing.Controls.Add(this.lblNodeSpacingBefore);
            this.pnlInterNodeSpacing.Controls.Add(this.tbNodeSpacingBefore);
            resources.ApplyResources(this.pnlInterNodeSpacing, "pnlInterNodeSpacing");
            this.pnlInterNodeSpacing.Name = "pnlInterNodeSpacing";
            // 
            // cmdResetNodeSpacingAfter
            // 
            resources.ApplyResources(this.cmdResetNodeSpacingAfter, "cmdResetNodeSpacingAfter");
            this.cmdResetNodeSpacingAfter.Name = "cmdResetNodeSpacingAfter";
            this.cmdResetNodeSpacingAfter.Click += new System.EventHandler(this.cmdResetNodeSpacingAfter_Click);
            // 
            // cmdResetNodeSpacingBefore
            // 
            resources.ApplyResources(this.cmdResetNodeSpacingBefore, "cmdResetNodeSpacingBefore");
            this.cmdResetNodeSpacingBefore.Name = "cmdResetNodeSpacingBefore";
            this.cmdResetNodeSpacingBefore.Click += new System.EventHandler(this.cmdResetNodeSpacingBefore_Click);
            // 
            // lblNodeSpacingAfter
            // 
            resources.ApplyResources(this.lblNodeSpacingAfter, "lblNodeSpacingAfter");
            this.lblNodeSpacingAfter.Name = "lblNodeSpacingAfter";
            // 
            // tbNodeSpacingAfter
            // 
            resources.ApplyResources(this.tbNodeSpacingAfter, "tbNodeSpacingAfter");
            this.tbNodeSpacingAfter.Maximum = 300;
            this.tbNodeSpacingAfter.Name = "tbNodeSpacingAfter";
            this.tbNodeSpacingAfter.TickStyle = System.Windows.Forms.TickStyle.None;
            this.tbNodeSpacingAfter.Scroll += new System.EventHandler(this.tbNodeSpacingAfter_Scroll);
            // 
            // lblNodeSpacingBefore
            // 
            resources.ApplyResources(this.lblNodeSpacingBefore, "lblNodeSpacingBefore");
            this.lblNodeSpacingBefore.Name = "lblNodeSpacingBefore";
            // 
            // tbNodeSpacingBefore
            // 
            resources.ApplyResources(this.tbNodeSpacingBefore, "tbNodeSpacingBefore");
            this.tbNodeSpacingBefore.Maximum = 300;
            this.tbNodeSpacingBefore.Name = "tbNodeSpacingBefore";
            this.tbNodeSpacingBefore.TickStyle = System.Windows.Forms.TickStyle.None;
            this.tbNodeSpacingBefore.Scroll += new System.EventHandler(this.tbNodeSpacingBefore_Scroll);
            // 
            // pnlEditorControl
            // 
            this.pnlEditorControl.Controls.Add(this.cboShowEditorButtons);
            this.pnlEditorControl.Controls.Add(this.lblShowEditorButtons);
            this.pnlEditorControl.Controls.Add(this.chkUseEditor);
            this.pnlEditorControl.Controls.Add(this.propertyGrid1);
            this.pnlEditorControl.Controls.Add(this.cboEditorControl);
            this.pnlEditorControl.Controls.Add(this.lblEditorControl);
            resources.ApplyResources(this.pnlEditorControl, "pnlEditorControl");
            this.pnlEditorControl.Name = "pnlEditorControl";
            // 
            // cboShowEditorButtons
            // 
            this.cboShowEditorButtons.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.cboShowEditorButtons, "cboShowEditorButtons");
            this.cboShowEditorButtons.Name = "cboShowEditorButtons";
            this.cboShowEditorButtons.SelectedIndexChanged += new System.EventHandler(this.cboShowEditorButtons_SelectedIndexChanged);
            // 
            // lblShowEditorButtons
            // 
            resources.ApplyResources(this.lblShowEditorButtons, "lblShowEditorButtons");
            this.lblShowEditorButtons.Name = "lblShowEditorButtons";
            // 
            // chkUseEditor
            // 
            resources.ApplyResources(this.chkUseEditor, "chkUseEditor");
            this.chkUseEditor.Name = "chkUseEditor";
            this.chkUseEditor.ThreeState = true;
            // 
            // propertyGrid1
            // 
            resources.ApplyResources(this.propertyGrid1, "propertyGrid1");
            this.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
            this.propertyGrid1.Name = "propertyGrid1";
            // 
            // cboEditorControl
            // 
            this.cboEditorControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.cboEditorControl, "cboEditorControl");
            this.cboEditorControl.Name = "cboEditorControl";
            this.cboEditorControl.SelectedIndexChanged += new System.EventHandler(this.cboEditorControl_SelectedIndexChanged);
            // 
            // lblEditorControl
            // 
            resources.ApplyResources(this.lblEditorControl, "lblEditorControl");
            this.lblEditorControl.Name = "lblEditorControl";
            // 
            // pnlSaveLoadLayout
            // 
            this.pnlSaveLoadLayout.Controls.Add(this.cmdLoad);
            this.pnlSaveLoadLayout.Controls.Add(this.grpSerializationType);
            this.pnlSaveLoadLayout.Controls.Add(this.cmdSave);
            resources.ApplyResources(this.pnlSaveLoadLayout, "pnlSaveLoadLayout");
            this.pnlSaveLoadLayout.Name = "pnlSaveLoadLayout";
            // 
            // cmdLoad
            // 
            resources.ApplyResources(this.cmdLoad, "cmdLoad");
            this.cmdLoad.Name = "cmdLoad";
            this.cmdLoad.Click += new System.EventHandler(this.cmdLoad_Click);
            // 
            // grpSerializationType
            // 
            this.grpSerializationType.Controls.Add(this.optXml);
            this.grpSerializationType.Controls.Add(this.optBinary);
            resources.ApplyResources(this.grpSerializationType, "grpSerializationType");
            this.grpSerializationType.Name = "grpSerializationType";
            this.grpSerializationType.TabStop = false;
            // 
            // optXml
            // 
            resources.ApplyResources(this.optXml, "optXml");
            this.optXml.Name = "optXml";
            this.optXml.CheckedChanged += new System.EventHandler(this.optBinary_CheckedChanged);
            // 
            // optBinary
            // 
            resources.ApplyResources(this.optBinary, "optBinary");
            this.optBinary.Name = "optBinary";
            this.optBinary.CheckedChanged += new System.EventHandler(this.optBinary_CheckedChanged);
            // 
            // cmdSave
            // 
            resources.ApplyResources(this.cmdSave, "cmdSave");
            this.cmdSave.Name = "cmdSave";
            this.cmdSave.Click += new System.EventHandler(this.cmdSave_Click);
            // 
            // saveFileDialog1
            // 
            this.saveFileDialog1.FileName = "doc1";
            // 
            // frmControlPanel
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.pnlSaveLoadLayout);
            this.Controls.Add(this.pnlEditorControl);
            this.Controls.Add(this.pnlInterNodeSpacing);
            this.Controls.Add(this.pnlCutCopyPaste);
            this.Controls.Add(this.cmdClose);
            this.Controls.Add(this.grpOverride);
            this.Controls.Add(this.pnlMultiline);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            this.Name = "frmControlPanel";
            this.grpOverride.ResumeLayout(false);
            this.pnlCutCopyPaste.ResumeLayout(false);
            this.pnlMultiline.ResumeLayout(false);
            this.pnlMultiline.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbMaxLabelHeight)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbMaxLabelWidth)).EndInit();
            this.pnlInterNodeSpacing.ResumeLayout(false);
            this.pnlInterNodeSpacing.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbNodeSpacingAfter)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbNodeSpacingBefore)).EndInit();
            this.pnlEditorControl.ResumeLayout(false);
            this.pnlEditorControl.PerformLayout();
            this.pnlSaveLoadLayout.ResumeLayout(false);
            this.grpSerializationType.ResumeLayout(false);
            this.ResumeLayout(false);

        }
    }
}

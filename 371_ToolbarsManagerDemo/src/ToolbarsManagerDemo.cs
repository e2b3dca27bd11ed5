/*
 * Builds the demo's main window, where designer code lays out a top info panel, a right options
 * panel and a center panel. The constructor adds a MenuControl that fills the center. Localized
 * captions, splitter images and sample info are applied later, on Load. The right-hand option set
 * switches the menu control between small and large toolbar images.
 */
using Infragistics.Win.AppStyling;
using System;
using System.Windows.Forms;

namespace ToolbarsManagerDemo
{
    public class ToolbarsManagerDemo : System.Windows.Forms.Form
    {
        #region Constructor & Component Designer generated code
        public ToolbarsManagerDemo()
        {
            //
            // Required for Windows Form Designer support
            //
            this.InitializeComponent();
            // This must come after InitializeComponent, because PanelCenterFront only exists once
            // the designer code has run; Dock Fill makes the control take the whole client area.
            _menuControl = new MenuControl();
            _menuControl.Dock = DockStyle.Fill;
            PanelCenterFront.ClientArea.Controls.Add(_menuControl);
            // Hooking Load defers InitializeForm until the form is about to be shown, after the
            // constructor has finished.
            this.Load +=new EventHandler(Form1Load);
            optToolbarImages.ValueChanged += new EventHandler(optToolbarImages_ValueChanged);
        }
        /// <summary>
        /// This is the single menu control hosted in the center panel; the option handler writes
        /// its image size setting.
        /// </summary>
        private readonly MenuControl _menuControl;
        private void Form1Load(object sender, EventArgs e)
        {
            InitializeForm();
        }

        private void optToolbarImages_ValueChanged(object sender, EventArgs e)
        {
            // Index 0 is the Small Images item and index 1 the Large Images item, so only the
            // second option turns large images on, and any other index means small.
            _menuControl.UseLargeImagesForToolbar = optToolbarImages.CheckedIndex == 1;
        }

        private System.ComponentModel.IContainer components;
        private Infragistics.Win.Misc.UltraPanel MainPanel;
        private Infragistics.Win.Misc.UltraPanel PanelTop;
        private Infragistics.Win.Misc.UltraSplitter SplitterTop;
        private Infragistics.Win.Misc.UltraPanel PanelRight;
        private Infragistics.Win.Misc.UltraSplitter SplitterRight;
        private Infragistics.Win.Misc.UltraPanel PanelCenter;
        private Infragistics.Win.Misc.UltraPanel PanelCenterFront;
        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _Form2_UltraFormManager_Dock_Area_Left;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _Form2_UltraFormManager_Dock_Area_Right;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _Form2_UltraFormManager_Dock_Area_Top;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _Form2_UltraFormManager_Dock_Area_Bottom;
        private Infragistics.Win.Misc.UltraGroupBox gbxToolbarImageOptions;
        private Infragistics.Win.UltraWinEditors.UltraOptionSet optToolbarImages;
        private Infragistics.Extension.SampleInfoControl sampleInfo;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            // components owns ultraFormManager1, so disposing it also releases the form manager.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ToolbarsManagerDemo));
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenterFront = new Infragistics.Win.Misc.UltraPanel();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.gbxToolbarImageOptions = new Infragistics.Win.Misc.UltraGroupBox();
            this.optToolbarImages = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._Form2_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._Form2_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._Form2_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._Form2_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            this.PanelCenterFront.SuspendLayout();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gbxToolbarImageOptions)).BeginInit();
            this.gbxToolbarImageOptions.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.optToolbarImages)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.SuspendLayout();
            //
            // MainPanel
            //
            //
            // MainPanel.ClientArea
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
            this.PanelCenter.AutoScroll = true;
            this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            //
            // PanelCenter.ClientArea
            //
            this.PanelCenter.ClientArea.Controls.Add(this.PanelCenterFront);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            //
            // PanelCenterFront
            //
            resources.ApplyResources(this.PanelCenterFront, "PanelCenterFront");
            this.PanelCenterFront.Name = "PanelCenterFront";
            //
            // SplitterRight
            //
            this.SplitterRight.BackColor = System.Drawing.Color.White;
            this.SplitterRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 214;
            //
            // PanelRight
            //
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            //
            // PanelRight.ClientArea
            //
            this.PanelRight.ClientArea.Controls.Add(this.gbxToolbarImageOptions);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            //
            // gbxToolbarImageOptions
            //
            resources.ApplyResources(this.gbxToolbarImageOptions, "gbxToolbarImageOptions");
            this.gbxToolbarImageOptions.Controls.Add(this.optToolbarImages);
            this.gbxToolbarImageOptions.Name = "gbxToolbarImageOptions";
            //
            // optToolbarImages
            //
            this.optToolbarImages.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.optToolbarImages.CheckedIndex = 0;
            valueListItem1.DataValue = "Small Images";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "Large Images";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            this.optToolbarImages.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2});
            this.optToolbarImages.ItemSpacingVertical = 10;
            resources.ApplyResources(this.optToolbarImages, "optToolbarImages");
            this.optToolbarImages.Name = "optToolbarImages";
            //
            // SplitterTop
            //
            this.SplitterTop.BackColor = System.Drawing.Color.Red;
            this.SplitterTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            resources.ApplyResources(this.SplitterTop, "SplitterTop");
            this.SplitterTop.Name = "SplitterTop";
            this.SplitterTop.RestoreExtent = 100;
            //
            // PanelTop
            //
            //
            // PanelTop.ClientArea
            //
            this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
            resources.ApplyResources(this.PanelTop, "PanelTop");
            this.PanelTop.Name = "PanelTop";
            //
            // ultraFormManager1
            //
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            //
            // _Form2_UltraFormManager_Dock_Area_Left
            //
            this._Form2_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form2_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._Form2_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._Form2_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form2_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
            this._Form2_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._Form2_UltraFormManager_Dock_Area_Left, "_Form2_UltraFormManager_Dock_Area_Left");
            this._Form2_UltraFormManager_Dock_Area_Left.Name = "_Form2_UltraFormManager_Dock_Area_Left";
            //
            // _Form2_UltraFormManager_Dock_Area_Right
            //
            this._Form2_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form2_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._Form2_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
            this._Form2_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form2_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
            this._Form2_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._Form2_UltraFormManager_Dock_Area_Right, "_Form2_UltraFormManager_Dock_Area_Right");
            this._Form2_UltraFormManager_Dock_Area_Right.Name = "_Form2_UltraFormManager_Dock_Area_Right";
            //
            // _Form2_UltraFormManager_Dock_Area_Top
            //
            this._Form2_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form2_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._Form2_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
            this._Form2_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form2_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
            resources.ApplyResources(this._Form2_UltraFormManager_Dock_Area_Top, "_Form2_UltraFormManager_Dock_Area_Top");
            this._Form2_UltraFormManager_Dock_Area_Top.Name = "_Form2_UltraFormManager_Dock_Area_Top";
            //
            // _Form2_UltraFormManager_Dock_Area_Bottom
            //
            this._Form2_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form2_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._Form2_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
            this._Form2_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form2_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
            this._Form2_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._Form2_UltraFormManager_Dock_Area_Bottom, "_Form2_UltraFormManager_Dock_Area_Bottom");
            this._Form2_UltraFormManager_Dock_Area_Bottom.Name = "_Form2_UltraFormManager_Dock_Area_Bottom";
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
            // ToolbarsManagerDemo
            //
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._Form2_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._Form2_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._Form2_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._Form2_UltraFormManager_Dock_Area_Bottom);
            this.Name = "ToolbarsManagerDemo";
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            this.PanelCenterFront.ResumeLayout(false);
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gbxToolbarImageOptions)).EndInit();
            this.gbxToolbarImageOptions.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.optToolbarImages)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.ResumeLayout(false);
        }

        #endregion Constructor & Component Designer generated code


        #region " InitializeForm "

        /// <summary>
        /// This runs from Load and overwrites the designer placeholders, such as the sample
        /// description and title, with resource values.
        /// </summary>
        public void InitializeForm()
        {
            //Localization
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            FormManager.LoadImagesFor(this, SplitterTop, SplitterRight, null);

            this.sampleInfo.SampleDescription = global::ToolbarsManagerDemo.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            // This is set in code after the resources were applied, so it replaces whatever font
            // they gave the group box.
            this.gbxToolbarImageOptions.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F);
        }
        #endregion //InitializeForm
    }
}

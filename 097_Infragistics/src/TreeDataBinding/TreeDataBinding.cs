/*
 * A Windows Forms sample that shows a library's categories in an UltraTree and lets the user
 * change the tree's view style or turn on column auto-fit. The designer method builds the nested
 * panels, splitters, checkbox and option set, and the constructor then wires the load, check-state
 * and option-change handlers. On load the form fills its captions from resources, fills the option
 * set with the ViewStyle enum values, binds the tree and expands it. The option set's checked
 * index is cast straight to ViewStyle, so item positions must match the enum's values.
 */
using System;
using System.Windows.Forms;

namespace TreeDataBinding {

	using Infragistics.Extension.Models;
	using Infragistics.Win.UltraWinTree;

	/// <summary>
	/// This sample demonstrates how to enable auto fit columns in ultra tree, 
	/// so all columns will automatically resize to fit their contents.
	/// </summary>
	/// <remarks>
	/// <para class="body">Note: Columns will shrink or expand when data added or removed.</para>
	/// </remarks>
	public class TreeDataBinding : System.Windows.Forms.Form {
		
		#region Auto-generated code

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
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkAutoFitColumns;
        private Infragistics.Win.Misc.UltraGroupBox gbxViewStyle;
        private Infragistics.Win.UltraWinTree.UltraTree ultraTree1;
        private Infragistics.Win.UltraWinEditors.UltraOptionSet osViewStyle;
        private Infragistics.Win.Misc.UltraLabel lblAutoFitColumns;
        private Infragistics.Extension.SampleInfoControl sampleInfo;

        /// <summary>
        /// The form manager was created with the components container, so it is disposed here with
        /// it; child controls are released by the base class.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TreeDataBinding));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.ultraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.lblAutoFitColumns = new Infragistics.Win.Misc.UltraLabel();
            this.chkAutoFitColumns = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.gbxViewStyle = new Infragistics.Win.Misc.UltraGroupBox();
            this.osViewStyle = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).BeginInit();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkAutoFitColumns)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxViewStyle)).BeginInit();
            this.gbxViewStyle.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.osViewStyle)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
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
            this.PanelCenter.ClientArea.Controls.Add(this.ultraTree1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // ultraTree1
            // 
            resources.ApplyResources(this.ultraTree1, "ultraTree1");
            this.ultraTree1.Name = "ultraTree1";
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
            this.PanelRight.ClientArea.Controls.Add(this.lblAutoFitColumns);
            this.PanelRight.ClientArea.Controls.Add(this.chkAutoFitColumns);
            this.PanelRight.ClientArea.Controls.Add(this.gbxViewStyle);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // lblAutoFitColumns
            // 
            resources.ApplyResources(appearance1, "appearance1");
            this.lblAutoFitColumns.Appearance = appearance1;
            resources.ApplyResources(this.lblAutoFitColumns, "lblAutoFitColumns");
            this.lblAutoFitColumns.Name = "lblAutoFitColumns";
            // 
            // chkAutoFitColumns
            // 
            resources.ApplyResources(this.chkAutoFitColumns, "chkAutoFitColumns");
            this.chkAutoFitColumns.Name = "chkAutoFitColumns";
            // 
            // gbxViewStyle
            // 
            resources.ApplyResources(this.gbxViewStyle, "gbxViewStyle");
            this.gbxViewStyle.Controls.Add(this.osViewStyle);
            this.gbxViewStyle.Name = "gbxViewStyle";
            // 
            // osViewStyle
            // 
            this.osViewStyle.ItemSpacingVertical = 7;
            resources.ApplyResources(this.osViewStyle, "osViewStyle");
            this.osViewStyle.Name = "osViewStyle";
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
            // TreeDataBinding
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "TreeDataBinding";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).EndInit();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkAutoFitColumns)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxViewStyle)).EndInit();
            this.gbxViewStyle.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.osViewStyle)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);
        }

		#endregion Auto-generated code

		#region Constructor

		/// <summary>
		/// Handlers are attached only after InitializeComponent, so the designer's property
		/// settings don't raise them.
		/// </summary>
		public TreeDataBinding()
		{
			InitializeComponent();
            this.Load += new EventHandler(Form1Load);
            this.chkAutoFitColumns.CheckStateChanged += new EventHandler(chkAutoFitColumns_CheckedChanged);
            this.osViewStyle.ValueChanged += new EventHandler(osViewStyle_ValueChanged);
		}

		#endregion Constructor
        
		#region Private events

        private void Form1Load(object sender, System.EventArgs e)
        {
             InitializeForm();
            // Binding runs after InitializeForm, and ExpandAll runs after binding so that the
            // bound nodes exist to expand.
            ultraTree1.DataSource = new Library().Categories;
            ultraTree1.ExpandAll();
        }

        private void osViewStyle_ValueChanged(object sender, System.EventArgs e)
        {
            this.ultraTree1.ViewStyle = (Infragistics.Win.UltraWinTree.ViewStyle)this.osViewStyle.CheckedIndex;
        }
        
        private void chkAutoFitColumns_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.chkAutoFitColumns.Checked)
            {
                // Setting index 2 raises osViewStyle_ValueChanged, which already applies that
                // style; the next line applies it again directly.
                osViewStyle.CheckedIndex = 2;
                this.ultraTree1.ViewStyle = (Infragistics.Win.UltraWinTree.ViewStyle)this.osViewStyle.CheckedIndex;
                this.ultraTree1.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns;
                // Disabling the option set keeps the user on that style while auto-fit is on.
                this.osViewStyle.Enabled = false;
            }
            else
            {
                // Returning to index 0 also resets the tree's style through
                // osViewStyle_ValueChanged before auto-fit is cleared and the choice is
                // re-enabled.
                osViewStyle.CheckedIndex = 0;
                this.ultraTree1.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.None;
                this.osViewStyle.Enabled = true;
            }
        }

        #endregion Private events

        public void InitializeForm()
        {
            // Setting up the main form title.
            //
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            System.Windows.Forms.FormManager.LoadImagesFor(this, SplitterTop, SplitterRight, null);
            // Replaces the placeholder description set in InitializeComponent.
            sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            sampleInfo.SampleTitle = Properties.Resources.SampleTitle;
            this.osViewStyle.DataSource = Enum.GetValues(typeof(ViewStyle));
            this.osViewStyle.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // Because the ValueChanged handler is already attached, this sets the tree to the
            // style cast from index 0 before the data is bound.
            this.osViewStyle.CheckedIndex = 0;
        }
	}
}

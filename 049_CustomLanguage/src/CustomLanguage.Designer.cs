namespace CustomLanguage
{
    partial class CustomLanguage
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        #region ultraFormManager1
        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
		#endregion

        #region _CardView_UltraFormManager_Dock_Area_Left
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
		#endregion

        #region _CardView_UltraFormManager_Dock_Area_Right
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
		#endregion

        #region _CardView_UltraFormManager_Dock_Area_Top
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
		#endregion

        #region _CardView_UltraFormManager_Dock_Area_Bottom
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
		#endregion

		#region MainPanel
		private Infragistics.Win.Misc.UltraPanel			MainPanel;
		#endregion

		#region SplitterTop
		private Infragistics.Win.Misc.UltraSplitter			SplitterTop;
		#endregion

		#region PanelTop
		private Infragistics.Win.Misc.UltraPanel			PanelTop;
		#endregion

		#region PanelCenter
		private Infragistics.Win.Misc.UltraPanel			PanelCenter;
		#endregion

		#region SplitterRight
		private Infragistics.Win.Misc.UltraSplitter			SplitterRight;
		#endregion

		#region PanelRight
		private Infragistics.Win.Misc.UltraPanel			PanelRight;
		#endregion

		#region tableLayoutPanel1

		private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1;
		#endregion //tableLayoutPanel1
        
        #region lblSourceXMLData

		private Infragistics.Win.Misc.UltraLabel lblSourceXMLData;
		#endregion //lblSourceXMLData
        
        #region lblTargetXMLData
        private Infragistics.Win.Misc.UltraLabel lblTargetXMLData;
		#endregion //lblTargetXMLData

		#region txtCode
		private System.Windows.Forms.TextBox txtCode;
		#endregion //txtCode

		private System.Windows.Forms.RichTextBox richTextBox1;

		#region ultraTree1
		private Infragistics.Win.UltraWinTree.UltraTree ultraTree1;
		#endregion //ultraTree1

		#region btnParse
		private Infragistics.Win.Misc.UltraButton btnParse;
		#endregion //btnParse

        #region statusStrip1

		private System.Windows.Forms.StatusStrip statusStrip1;
		#endregion //statusStrip1
        
        #region statusErrors
        private System.Windows.Forms.ToolStripStatusLabel statusErrors;
		#endregion //statusErrors

		#region sampleInfo
		private Infragistics.Extension.SampleInfoControl sampleInfo;
		#endregion

		#region Windows Form Designer generated code
        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(CustomLanguage));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
            this.lblSourceXMLData = new Infragistics.Win.Misc.UltraLabel();
            this.lblTargetXMLData = new Infragistics.Win.Misc.UltraLabel();
            this.txtCode = new System.Windows.Forms.TextBox();
            this.richTextBox1 = new System.Windows.Forms.RichTextBox();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.ultraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
            this.btnParse = new Infragistics.Win.Misc.UltraButton();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            this.statusStrip1 = new System.Windows.Forms.StatusStrip();
            this.statusErrors = new System.Windows.Forms.ToolStripStatusLabel();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            this.tableLayoutPanel1.SuspendLayout();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.statusStrip1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard;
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
            this.PanelCenter.ClientArea.Controls.Add(this.tableLayoutPanel1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // tableLayoutPanel1
            // 
            this.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.tableLayoutPanel1, "tableLayoutPanel1");
            this.tableLayoutPanel1.Controls.Add(this.lblSourceXMLData, 0, 0);
            this.tableLayoutPanel1.Controls.Add(this.lblTargetXMLData, 1, 0);
            this.tableLayoutPanel1.Controls.Add(this.txtCode, 0, 1);
            this.tableLayoutPanel1.Controls.Add(this.richTextBox1, 1, 1);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            // 
            // lblSourceXMLData
            // 
            resources.ApplyResources(appearance1, "appearance1");
            this.lblSourceXMLData.Appearance = appearance1;
            resources.ApplyResources(this.lblSourceXMLData, "lblSourceXMLData");
            this.lblSourceXMLData.Name = "lblSourceXMLData";
            // 
            // lblTargetXMLData
            // 
            resources.ApplyResources(appearance2, "appearance2");
            this.lblTargetXMLData.Appearance = appearance2;
            resources.ApplyResources(this.lblTargetXMLData, "lblTargetXMLData");
            this.lblTargetXMLData.Name = "lblTargetXMLData";
            // 
            // txtCode
            // 
            this.txtCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            resources.ApplyResources(this.txtCode, "txtCode");
            this.txtCode.Name = "txtCode";
            // 
            // richTextBox1
            // 
            this.richTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            resources.ApplyResources(this.richTextBox1, "richTextBox1");
            this.richTextBox1.Name = "richTextBox1";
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
            this.PanelRight.ClientArea.Controls.Add(this.ultraTree1);
            this.PanelRight.ClientArea.Controls.Add(this.btnParse);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // ultraTree1
            // 
            resources.ApplyResources(this.ultraTree1, "ultraTree1");
            this.ultraTree1.Name = "ultraTree1";
            // 
            // btnParse
            // 
            resources.ApplyResources(this.btnParse, "btnParse");
            this.btnParse.Name = "btnParse";
            this.btnParse.ShowFocusRect = false;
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
            // statusStrip1
            // 
            this.statusStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.statusErrors});
            resources.ApplyResources(this.statusStrip1, "statusStrip1");
            this.statusStrip1.Name = "statusStrip1";
            // 
            // statusErrors
            // 
            this.statusErrors.Name = "statusErrors";
            resources.ApplyResources(this.statusErrors, "statusErrors");
            // 
            // CustomLanguage
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this.statusStrip1);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "CustomLanguage";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            this.tableLayoutPanel1.ResumeLayout(false);
            this.tableLayoutPanel1.PerformLayout();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.statusStrip1.ResumeLayout(false);
            this.statusStrip1.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

		}
		#endregion
	}
}

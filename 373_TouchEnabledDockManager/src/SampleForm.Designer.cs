namespace TouchEnabledDockManager
{
    partial class SampleForm
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
        private Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager ultraTabbedMdiManager1;
        private Infragistics.Win.UltraWinListView.UltraListView ultraListView1;
        private Infragistics.Win.UltraWinTree.UltraTree ultraTree1;
        private Infragistics.Win.UltraWinDock.AutoHideControl _Form1AutoHideControl;
        private Infragistics.Win.UltraWinDock.UltraDockManager ultraDockManager1;
        private Infragistics.Win.UltraWinDock.UnpinnedTabArea _Form1UnpinnedTabAreaBottom;
        private Infragistics.Win.UltraWinDock.UnpinnedTabArea _Form1UnpinnedTabAreaTop;
        private Infragistics.Win.UltraWinDock.UnpinnedTabArea _Form1UnpinnedTabAreaRight;
        private Infragistics.Win.UltraWinDock.UnpinnedTabArea _Form1UnpinnedTabAreaLeft;
        public Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
		public Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;
        private Infragistics.Win.Misc.UltraPanel ultraPanel1;
        private Infragistics.Extension.SampleInfoControl sampleInfo;
        public Infragistics.Win.Misc.UltraButton btnEasyTouch;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose( bool disposing )
        {
            if( disposing && ( components != null ) )
            {
                components.Dispose();
            }
            base.Dispose( disposing );
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.UltraWinTree.UltraTreeNode node1 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode node2 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode node3 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode node4 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode node5 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode node6 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode node7 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode node8 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode node9 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleForm));
			this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
			this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this.ultraTabbedMdiManager1 = new Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(this.components);
			this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
			this.ultraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
			this.ultraListView1 = new Infragistics.Win.UltraWinListView.UltraListView();
			this.ultraDockManager1 = new Infragistics.Win.UltraWinDock.UltraDockManager(this.components);
			this._Form1UnpinnedTabAreaLeft = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._Form1UnpinnedTabAreaRight = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._Form1UnpinnedTabAreaTop = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._Form1UnpinnedTabAreaBottom = new Infragistics.Win.UltraWinDock.UnpinnedTabArea();
			this._Form1AutoHideControl = new Infragistics.Win.UltraWinDock.AutoHideControl();
			this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
			this.btnEasyTouch = new Infragistics.Win.Misc.UltraButton();
			this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTabbedMdiManager1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraListView1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraDockManager1)).BeginInit();
			this.ultraPanel1.ClientArea.SuspendLayout();
			this.ultraPanel1.SuspendLayout();
			this.SuspendLayout();
			// 
			// ultraFormManager1
			// 
			this.ultraFormManager1.Form = this;
			this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.NoBorders;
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
			// ultraTabbedMdiManager1
			// 
			this.ultraTabbedMdiManager1.MdiParent = this;
			// 
			// ultraTouchProvider1
			// 
			this.ultraTouchProvider1.ContainingControl = ( (System.Windows.Forms.ContainerControl)( this ) );
			// 
			// ultraTree1
			// 
			this.ultraTree1.ImageTransparentColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.ultraTree1, "ultraTree1");
			this.ultraTree1.Name = "ultraTree1";
			this.ultraTree1.NodeConnectorColor = System.Drawing.SystemColors.ControlDark;
			resources.ApplyResources(node2, "ultraTreeNode2");
			node2.ForceApplyResources = "";
			resources.ApplyResources(node3, "ultraTreeNode3");
			node3.ForceApplyResources = "";
			node1.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            node2,
            node3});
			resources.ApplyResources(node1, "ultraTreeNode1");
			node1.ForceApplyResources = "";
			resources.ApplyResources(node5, "ultraTreeNode5");
			node5.ForceApplyResources = "";
			resources.ApplyResources(node6, "ultraTreeNode6");
			node6.ForceApplyResources = "";
			node4.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            node5,
            node6});
			resources.ApplyResources(node4, "ultraTreeNode4");
			node4.ForceApplyResources = "";
			resources.ApplyResources(node8, "ultraTreeNode8");
			node8.ForceApplyResources = "";
			resources.ApplyResources(node9, "ultraTreeNode9");
			node9.ForceApplyResources = "";
			node7.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            node8,
            node9});
			resources.ApplyResources(node7, "ultraTreeNode7");
			node7.ForceApplyResources = "";
			this.ultraTree1.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            node1,
            node4,
            node7});
			this.ultraTree1.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.OutlookExpress;
			// 
			// ultraListView1
			// 
			resources.ApplyResources(this.ultraListView1, "ultraListView1");
			this.ultraListView1.Name = "ultraListView1";
			// 
			// ultraDockManager1
			// 
			this.ultraDockManager1.CompressUnpinnedTabs = false;
			this.ultraDockManager1.HostControl = this;
			this.ultraDockManager1.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005;
			// 
			// _Form1UnpinnedTabAreaLeft
			// 
			resources.ApplyResources(this._Form1UnpinnedTabAreaLeft, "_Form1UnpinnedTabAreaLeft");
			this._Form1UnpinnedTabAreaLeft.Name = "_Form1UnpinnedTabAreaLeft";
			this._Form1UnpinnedTabAreaLeft.Owner = this.ultraDockManager1;
			// 
			// _Form1UnpinnedTabAreaRight
			// 
			resources.ApplyResources(this._Form1UnpinnedTabAreaRight, "_Form1UnpinnedTabAreaRight");
			this._Form1UnpinnedTabAreaRight.Name = "_Form1UnpinnedTabAreaRight";
			this._Form1UnpinnedTabAreaRight.Owner = this.ultraDockManager1;
			// 
			// _Form1UnpinnedTabAreaTop
			// 
			resources.ApplyResources(this._Form1UnpinnedTabAreaTop, "_Form1UnpinnedTabAreaTop");
			this._Form1UnpinnedTabAreaTop.Name = "_Form1UnpinnedTabAreaTop";
			this._Form1UnpinnedTabAreaTop.Owner = this.ultraDockManager1;
			// 
			// _Form1UnpinnedTabAreaBottom
			// 
			resources.ApplyResources(this._Form1UnpinnedTabAreaBottom, "_Form1UnpinnedTabAreaBottom");
			this._Form1UnpinnedTabAreaBottom.Name = "_Form1UnpinnedTabAreaBottom";
			this._Form1UnpinnedTabAreaBottom.Owner = this.ultraDockManager1;
			// 
			// _Form1AutoHideControl
			// 
			resources.ApplyResources(this._Form1AutoHideControl, "_Form1AutoHideControl");
			this._Form1AutoHideControl.Name = "_Form1AutoHideControl";
			this._Form1AutoHideControl.Owner = this.ultraDockManager1;
			// 
			// ultraPanel1
			// 
			// 
			// ultraPanel1.ClientArea
			// 
			this.ultraPanel1.ClientArea.Controls.Add(this.btnEasyTouch);
            this.ultraPanel1.ClientArea.Controls.Add(this.sampleInfo);
			resources.ApplyResources(this.ultraPanel1, "ultraPanel1");
			this.ultraPanel1.Name = "ultraPanel1";
			// 
			// btnEasyTouch
			// 
			resources.ApplyResources(this.btnEasyTouch, "btnEasyTouch");
			this.btnEasyTouch.Name = "btnEasyTouch";
			this.btnEasyTouch.ShowFocusRect = false;
			// 
			// sampleInfo
			// 
			resources.ApplyResources(this.sampleInfo, "sampleInfo");
			this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
			this.sampleInfo.Name = "sampleInfo";
			this.sampleInfo.SampleCodeCSharp = "";
			this.sampleInfo.SampleCodeVBasic = "";
			this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
			this.sampleInfo.SampleTitle = "Code Sample Viewer";
			// 
			// SampleForm
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
			this.Controls.Add(this._Form1AutoHideControl);
            this.Controls.Add(this.ultraPanel1);
			this.Controls.Add(this.ultraListView1);
			this.Controls.Add(this.ultraTree1);
			this.Controls.Add(this._Form1UnpinnedTabAreaTop);
			this.Controls.Add(this._Form1UnpinnedTabAreaBottom);
			this.Controls.Add(this._Form1UnpinnedTabAreaLeft);
			this.Controls.Add(this._Form1UnpinnedTabAreaRight);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
			this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.IsMdiContainer = true;
            this.Name = "Form1";
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTabbedMdiManager1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraListView1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraDockManager1)).EndInit();
			this.ultraPanel1.ClientArea.ResumeLayout(false);
			this.ultraPanel1.ResumeLayout(false);
			this.ResumeLayout(false);
        }

        #endregion
    }
} 

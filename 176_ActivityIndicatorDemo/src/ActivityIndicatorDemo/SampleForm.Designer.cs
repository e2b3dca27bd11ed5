using System;
using System.Windows.Forms;
using Infragistics.Extension;

namespace ActivityIndicatorDemo
{
    partial class SampleForm 
    {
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
        private Infragistics.Win.Misc.UltraButton btnStartStop;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor txtNotInProgress;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor txtInProgress;
        private Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator ultraActivityIndicator1;
        private Infragistics.Win.Misc.UltraLabel lblAnimationSpeed;
        private Infragistics.Win.Misc.UltraLabel lblMarqueeWidth;
        private Infragistics.Win.Misc.UltraLabel lblMarqueeStyle;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar utbAnimationSpeed;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar utbMarqueeWidth;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbMarqueeStyle;
        private Infragistics.Win.Misc.UltraLabel lblViewStyle;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbViewStyle;
        private Infragistics.Win.Misc.UltraLabel ultraLabel2;
        private Infragistics.Win.Misc.UltraLabel ultraLabel1;
        private Infragistics.Extension.SampleInfoControl sampleInfo;

        #region Dispose
        
        protected override void Dispose( bool disposing )
        {
            if( disposing && components != null )
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        #endregion //Dispose

        #region InitializeComponent
        
        private void InitializeComponent()
        {
           this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleForm));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.ultraActivityIndicator1 = new Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.btnStartStop = new Infragistics.Win.Misc.UltraButton();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.lblViewStyle = new Infragistics.Win.Misc.UltraLabel();
            this.cmbViewStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.txtInProgress = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.lblAnimationSpeed = new Infragistics.Win.Misc.UltraLabel();
            this.txtNotInProgress = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.lblMarqueeWidth = new Infragistics.Win.Misc.UltraLabel();
            this.lblMarqueeStyle = new Infragistics.Win.Misc.UltraLabel();
            this.utbAnimationSpeed = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.utbMarqueeWidth = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.cmbMarqueeStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmbViewStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtInProgress)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtNotInProgress)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbAnimationSpeed)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbMarqueeWidth)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbMarqueeStyle)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RightAlignedMenuOnly;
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
            this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelCenter.ClientArea
            // 
            this.PanelCenter.ClientArea.Controls.Add(this.ultraActivityIndicator1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // ultraActivityIndicator1
            // 
            resources.ApplyResources(this.ultraActivityIndicator1, "ultraActivityIndicator1");
            this.ultraActivityIndicator1.CausesValidation = true;
            this.ultraActivityIndicator1.Name = "ultraActivityIndicator1";
            this.ultraActivityIndicator1.TabStop = true;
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
            this.PanelRight.ClientArea.Controls.Add(this.btnStartStop);
            this.PanelRight.ClientArea.Controls.Add(this.ultraLabel2);
            this.PanelRight.ClientArea.Controls.Add(this.ultraLabel1);
            this.PanelRight.ClientArea.Controls.Add(this.lblViewStyle);
            this.PanelRight.ClientArea.Controls.Add(this.cmbViewStyle);
            this.PanelRight.ClientArea.Controls.Add(this.txtInProgress);
            this.PanelRight.ClientArea.Controls.Add(this.lblAnimationSpeed);
            this.PanelRight.ClientArea.Controls.Add(this.txtNotInProgress);
            this.PanelRight.ClientArea.Controls.Add(this.lblMarqueeWidth);
            this.PanelRight.ClientArea.Controls.Add(this.lblMarqueeStyle);
            this.PanelRight.ClientArea.Controls.Add(this.utbAnimationSpeed);
            this.PanelRight.ClientArea.Controls.Add(this.utbMarqueeWidth);
            this.PanelRight.ClientArea.Controls.Add(this.cmbMarqueeStyle);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // btnStartStop
            // 
            resources.ApplyResources(this.btnStartStop, "btnStartStop");
            this.btnStartStop.Name = "btnStartStop";
            this.btnStartStop.ShowFocusRect = false;
            // 
            // ultraLabel2
            // 
            resources.ApplyResources(appearance1, "appearance1");
            this.ultraLabel2.Appearance = appearance1;
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraLabel2.Name = "ultraLabel2";
            // 
            // ultraLabel1
            // 
            resources.ApplyResources(appearance2, "appearance2");
            this.ultraLabel1.Appearance = appearance2;
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            this.ultraLabel1.Name = "ultraLabel1";
            // 
            // lblViewStyle
            // 
            resources.ApplyResources(appearance3, "appearance3");
            this.lblViewStyle.Appearance = appearance3;
            resources.ApplyResources(this.lblViewStyle, "lblViewStyle");
            this.lblViewStyle.Name = "lblViewStyle";
            // 
            // cmbViewStyle
            // 
            resources.ApplyResources(this.cmbViewStyle, "cmbViewStyle");
            this.cmbViewStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            this.cmbViewStyle.Name = "cmbViewStyle";
            // 
            // txtInProgress
            // 
            resources.ApplyResources(this.txtInProgress, "txtInProgress");
            this.txtInProgress.Name = "txtInProgress";
            // 
            // lblAnimationSpeed
            // 
            resources.ApplyResources(appearance4, "appearance4");
            this.lblAnimationSpeed.Appearance = appearance4;
            resources.ApplyResources(this.lblAnimationSpeed, "lblAnimationSpeed");
            this.lblAnimationSpeed.Name = "lblAnimationSpeed";
            // 
            // txtNotInProgress
            // 
            resources.ApplyResources(this.txtNotInProgress, "txtNotInProgress");
            this.txtNotInProgress.Name = "txtNotInProgress";
            // 
            // lblMarqueeWidth
            // 
            resources.ApplyResources(appearance5, "appearance5");
            this.lblMarqueeWidth.Appearance = appearance5;
            resources.ApplyResources(this.lblMarqueeWidth, "lblMarqueeWidth");
            this.lblMarqueeWidth.Name = "lblMarqueeWidth";
            // 
            // lblMarqueeStyle
            // 
            resources.ApplyResources(appearance6, "appearance6");
            this.lblMarqueeStyle.Appearance = appearance6;
            resources.ApplyResources(this.lblMarqueeStyle, "lblMarqueeStyle");
            this.lblMarqueeStyle.Name = "lblMarqueeStyle";
            // 
            // utbAnimationSpeed
            // 
            resources.ApplyResources(this.utbAnimationSpeed, "utbAnimationSpeed");
            this.utbAnimationSpeed.Name = "utbAnimationSpeed";
            // 
            // utbMarqueeWidth
            // 
            resources.ApplyResources(this.utbMarqueeWidth, "utbMarqueeWidth");
            this.utbMarqueeWidth.Name = "utbMarqueeWidth";
            // 
            // cmbMarqueeStyle
            // 
            resources.ApplyResources(this.cmbMarqueeStyle, "cmbMarqueeStyle");
            this.cmbMarqueeStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            this.cmbMarqueeStyle.Name = "cmbMarqueeStyle";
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
            // $this
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "Form1";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ClientArea.PerformLayout();
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.cmbViewStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtInProgress)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtNotInProgress)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbAnimationSpeed)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbMarqueeWidth)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbMarqueeStyle)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

        }
        #endregion
    }
}

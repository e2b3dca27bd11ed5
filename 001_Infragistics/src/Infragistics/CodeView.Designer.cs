using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics
{
    public partial class CodeView : Form
    {
        //Form overrides dispose to clean up the component list.
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance _lblCodeCount_Appearance = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance _lblLinesOfCode_Appearance = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance _btnCopyClipboard_Appearance = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(CodeView));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CodeView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CodeView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CodeView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CodeView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.BottomPanel = new Infragistics.Win.Misc.UltraPanel();
            this.lblCodeCount = new Infragistics.Win.Misc.UltraLabel();
            this.lblLinesOfCode = new Infragistics.Win.Misc.UltraLabel();
            this.btnCopyClipboard = new Infragistics.Win.Misc.UltraButton();
            this.richTextBox1 = new System.Windows.Forms.RichTextBox();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.BottomPanel.ClientArea.SuspendLayout();
            this.BottomPanel.SuspendLayout();
            this.SuspendLayout();
            //
            // ultraFormManager1
            //
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Office2013;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            //
            // _CodeView_UltraFormManager_Dock_Area_Left
            //
            this._CodeView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CodeView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._CodeView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._CodeView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CodeView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
            this._CodeView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CodeView_UltraFormManager_Dock_Area_Left, "_CodeView_UltraFormManager_Dock_Area_Left");
            this._CodeView_UltraFormManager_Dock_Area_Left.Name = "_CodeView_UltraFormManager_Dock_Area_Left";
            //
            // _CodeView_UltraFormManager_Dock_Area_Right
            //
            this._CodeView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CodeView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._CodeView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
            this._CodeView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CodeView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
            this._CodeView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CodeView_UltraFormManager_Dock_Area_Right, "_CodeView_UltraFormManager_Dock_Area_Right");
            this._CodeView_UltraFormManager_Dock_Area_Right.Name = "_CodeView_UltraFormManager_Dock_Area_Right";
            //
            // _CodeView_UltraFormManager_Dock_Area_Top
            //
            this._CodeView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CodeView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._CodeView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
            this._CodeView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CodeView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
            resources.ApplyResources(this._CodeView_UltraFormManager_Dock_Area_Top, "_CodeView_UltraFormManager_Dock_Area_Top");
            this._CodeView_UltraFormManager_Dock_Area_Top.Name = "_CodeView_UltraFormManager_Dock_Area_Top";
            //
            // _CodeView_UltraFormManager_Dock_Area_Bottom
            //
            this._CodeView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CodeView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._CodeView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
            this._CodeView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CodeView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
            this._CodeView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CodeView_UltraFormManager_Dock_Area_Bottom, "_CodeView_UltraFormManager_Dock_Area_Bottom");
            this._CodeView_UltraFormManager_Dock_Area_Bottom.Name = "_CodeView_UltraFormManager_Dock_Area_Bottom";
            //
            // MainPanel
            //
            this.MainPanel.ClientArea.Controls.Add(this.BottomPanel);
            this.MainPanel.ClientArea.Controls.Add(this.richTextBox1);
            resources.ApplyResources(this.MainPanel, "MainPanel");
            this.MainPanel.Name = "MainPanel";
            this.MainPanel.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            //
            // BottomPanel
            //
            resources.ApplyResources(this.BottomPanel, "BottomPanel");
            //
            // BottomPanel.ClientArea
            //
            this.BottomPanel.ClientArea.Controls.Add(this.lblCodeCount);
            this.BottomPanel.ClientArea.Controls.Add(this.lblLinesOfCode);
            this.BottomPanel.ClientArea.Controls.Add(this.btnCopyClipboard);
            this.BottomPanel.Name = "BottomPanel";
            //
            // lblCodeCount
            //
            resources.ApplyResources(this.lblCodeCount, "lblCodeCount");
            resources.ApplyResources(_lblCodeCount_Appearance, "Appearance1");
            this.lblCodeCount.Appearance = _lblCodeCount_Appearance;
            this.lblCodeCount.Name = "lblCodeCount";
            //
            // lblLinesOfCode
            //
            resources.ApplyResources(this.lblLinesOfCode, "lblLinesOfCode");
            resources.ApplyResources(_lblLinesOfCode_Appearance, "Appearance2");
            this.lblLinesOfCode.Appearance = _lblLinesOfCode_Appearance;
            this.lblLinesOfCode.Name = "lblLinesOfCode";
            //
            // btnCopyClipboard
            //
            resources.ApplyResources(this.btnCopyClipboard, "btnCopyClipboard");
            resources.ApplyResources(_btnCopyClipboard_Appearance, "Appearance3");
            this.btnCopyClipboard.Appearance = _btnCopyClipboard_Appearance;
            this.btnCopyClipboard.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D;
            this.btnCopyClipboard.Name = "btnCopyClipboard";
            this.btnCopyClipboard.ShowFocusRect = false;
            this.btnCopyClipboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.btnCopyClipboard.Click += new System.EventHandler(this.btnCopyClipboard_Click);
            //
            // richTextBox1
            //
            resources.ApplyResources(this.richTextBox1, "richTextBox1");
            this.richTextBox1.BackColor = System.Drawing.Color.White;
            this.richTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.richTextBox1.Name = "richTextBox1";
            this.richTextBox1.ReadOnly = true;
            //
            // CodeView
            //
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CodeView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CodeView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CodeView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CodeView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "CodeView";
            this.Load += new System.EventHandler(this.CodeView_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.BottomPanel.ClientArea.ResumeLayout(false);
            this.BottomPanel.ResumeLayout(false);
            this.ResumeLayout(false);
        }
        public Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CodeView_UltraFormManager_Dock_Area_Left;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CodeView_UltraFormManager_Dock_Area_Right;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CodeView_UltraFormManager_Dock_Area_Top;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CodeView_UltraFormManager_Dock_Area_Bottom;
        private Infragistics.Win.Misc.UltraPanel MainPanel;
        public System.Windows.Forms.RichTextBox richTextBox1;
        private Infragistics.Win.Misc.UltraPanel BottomPanel;
        public Infragistics.Win.Misc.UltraLabel lblCodeCount;
        private Infragistics.Win.Misc.UltraLabel lblLinesOfCode;
        private Infragistics.Win.Misc.UltraButton btnCopyClipboard;
    }
}

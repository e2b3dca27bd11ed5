namespace Infragistics.Extension
{
    partial class CodeViewer
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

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
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(CodeViewer));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CodeView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CodeView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CodeView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CodeView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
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
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.ToolbarsOnly;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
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
            this._CodeView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 9;
            resources.ApplyResources(this._CodeView_UltraFormManager_Dock_Area_Bottom, "_CodeView_UltraFormManager_Dock_Area_Bottom");
            this._CodeView_UltraFormManager_Dock_Area_Bottom.Name = "_CodeView_UltraFormManager_Dock_Area_Bottom";
            // 
            // _CodeView_UltraFormManager_Dock_Area_Left
            // 
            this._CodeView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CodeView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._CodeView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._CodeView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CodeView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
            this._CodeView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 9;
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
            this._CodeView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 9;
            resources.ApplyResources(this._CodeView_UltraFormManager_Dock_Area_Right, "_CodeView_UltraFormManager_Dock_Area_Right");
            this._CodeView_UltraFormManager_Dock_Area_Right.Name = "_CodeView_UltraFormManager_Dock_Area_Right";
            // 
            // MainPanel
            // 
            // 
            // MainPanel.ClientArea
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
            resources.ApplyResources(appearance1, "appearance1");
            this.lblCodeCount.Appearance = appearance1;
            this.lblCodeCount.Name = "lblCodeCount";
            // 
            // lblLinesOfCode
            // 
            resources.ApplyResources(this.lblLinesOfCode, "lblLinesOfCode");
            resources.ApplyResources(appearance2, "appearance2");
            this.lblLinesOfCode.Appearance = appearance2;
            this.lblLinesOfCode.Name = "lblLinesOfCode";
            // 
            // btnCopyClipboard
            // 
            resources.ApplyResources(this.btnCopyClipboard, "btnCopyClipboard");
            resources.ApplyResources(appearance3, "appearance3");
            this.btnCopyClipboard.Appearance = appearance3;
            this.btnCopyClipboard.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
            this.btnCopyClipboard.Name = "btnCopyClipboard";
            this.btnCopyClipboard.ShowFocusRect = false;
            this.btnCopyClipboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // richTextBox1
            // 
            resources.ApplyResources(this.richTextBox1, "richTextBox1");
            this.richTextBox1.BackColor = System.Drawing.Color.White;
            this.richTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.richTextBox1.Name = "richTextBox1";
            this.richTextBox1.ReadOnly = true;
            // 
            // CodeViewer
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CodeView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CodeView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CodeView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CodeView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "CodeViewer";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.BottomPanel.ClientArea.ResumeLayout(false);
            this.BottomPanel.ResumeLayout(false);
            this.ResumeLayout(false);

        }
        #endregion

        public Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
        private Infragistics.Win.Misc.UltraPanel MainPanel;
        private Infragistics.Win.Misc.UltraPanel BottomPanel;
        public Infragistics.Win.Misc.UltraLabel lblCodeCount;
        private Infragistics.Win.Misc.UltraLabel lblLinesOfCode;
        private Infragistics.Win.Misc.UltraButton btnCopyClipboard;
        public System.Windows.Forms.RichTextBox richTextBox1;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CodeView_UltraFormManager_Dock_Area_Left;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CodeView_UltraFormManager_Dock_Area_Right;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CodeView_UltraFormManager_Dock_Area_Top;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CodeView_UltraFormManager_Dock_Area_Bottom;
    }
}

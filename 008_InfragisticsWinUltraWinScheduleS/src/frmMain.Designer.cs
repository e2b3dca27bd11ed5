namespace Infragistics.Win.UltraWinSchedule.Samples
{
    partial class frmMain
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        private Infragistics.Win.UltraWinSchedule.UltraCalendarInfo calendarInfo;
        private Infragistics.Win.UltraWinSchedule.UltraCalendarLook calendarLook;
        private Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle monthViewSingle;
        private Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti monthViewMulti;
        private System.Windows.Forms.TabControl tabControl1;
        private System.Windows.Forms.TabPage tabPage1;
        private Infragistics.Win.UltraWinSchedule.UltraDayView dayView;
        private System.Windows.Forms.TabPage tabPage2;
        private Infragistics.Win.UltraWinListView.UltraListView lvwDropTarget;
        private System.Windows.Forms.CheckBox chkAllowXOwnerDrag;
        private System.Windows.Forms.CheckBox chkAllowCopy;
        private System.Windows.Forms.CheckBox chkDragDrop;
        private System.Windows.Forms.TabPage tabPage3;
        private Infragistics.Win.UltraWinSchedule.UltraWeekView weekView;
        private System.Windows.Forms.SplitContainer splitContainer1;
        private System.Windows.Forms.GroupBox groupBox1;
        private System.Windows.Forms.CheckBox chkCancel;
        private System.Windows.Forms.ComboBox cboPhase;
        private System.Windows.Forms.GroupBox groupBox2;
        private System.Windows.Forms.CheckBox chkEnterEditMode;
        private System.Windows.Forms.GroupBox groupBox3;
        private System.Windows.Forms.GroupBox groupBox4;
        private System.Windows.Forms.CheckBox chkClearSelection;
        private System.Windows.Forms.ToolTip toolTip1;
        private System.Windows.Forms.TabPage tabPage4;
        private UltraTimelineView timeLineView;

        #region Windows Form Designer generated code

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

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
            Infragistics.Win.UltraWinSchedule.TimeInterval timeInterval1 = new Infragistics.Win.UltraWinSchedule.TimeInterval();
            this.monthViewSingle = new Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle();
            this.monthViewMulti = new Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti();
            this.tabControl1 = new System.Windows.Forms.TabControl();
            this.tabPage1 = new System.Windows.Forms.TabPage();
            this.dayView = new Infragistics.Win.UltraWinSchedule.UltraDayView();
            this.tabPage3 = new System.Windows.Forms.TabPage();
            this.weekView = new Infragistics.Win.UltraWinSchedule.UltraWeekView();
            this.tabPage2 = new System.Windows.Forms.TabPage();
            this.tabPage4 = new System.Windows.Forms.TabPage();
            this.timeLineView = new UltraTimelineView();
            this.lvwDropTarget = new Infragistics.Win.UltraWinListView.UltraListView();
            this.chkAllowXOwnerDrag = new System.Windows.Forms.CheckBox();
            this.chkAllowCopy = new System.Windows.Forms.CheckBox();
            this.chkDragDrop = new System.Windows.Forms.CheckBox();
            this.splitContainer1 = new System.Windows.Forms.SplitContainer();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.chkCancel = new System.Windows.Forms.CheckBox();
            this.cboPhase = new System.Windows.Forms.ComboBox();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.chkEnterEditMode = new System.Windows.Forms.CheckBox();
            this.groupBox3 = new System.Windows.Forms.GroupBox();
            this.groupBox4 = new System.Windows.Forms.GroupBox();
            this.chkClearSelection = new System.Windows.Forms.CheckBox();
            this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.monthViewSingle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.monthViewMulti)).BeginInit();
            this.tabControl1.SuspendLayout();
            this.tabPage1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dayView)).BeginInit();
            this.tabPage3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.weekView)).BeginInit();
            this.tabPage2.SuspendLayout();
            this.tabPage4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.timeLineView)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lvwDropTarget)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).BeginInit();
            this.splitContainer1.Panel1.SuspendLayout();
            this.splitContainer1.Panel2.SuspendLayout();
            this.splitContainer1.SuspendLayout();
            this.groupBox1.SuspendLayout();
            this.groupBox2.SuspendLayout();
            this.groupBox3.SuspendLayout();
            this.groupBox4.SuspendLayout();
            this.SuspendLayout();
            // 
            // monthViewSingle
            // 
            resources.ApplyResources(this.monthViewSingle, "monthViewSingle");
            this.monthViewSingle.Name = "monthViewSingle";
            // 
            // monthViewMulti
            // 
            this.monthViewMulti.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.monthViewMulti, "monthViewMulti");
            this.monthViewMulti.Name = "monthViewMulti";
            // 
            // tabControl1
            // 
            this.tabControl1.Controls.Add(this.tabPage1);
            this.tabControl1.Controls.Add(this.tabPage3);
            this.tabControl1.Controls.Add(this.tabPage2);
            this.tabControl1.Controls.Add(this.tabPage4);
            resources.ApplyResources(this.tabControl1, "tabControl1");
            this.tabControl1.Name = "tabControl1";
            this.tabControl1.SelectedIndex = 0;
            // 
            // tabPage1
            // 
            this.tabPage1.Controls.Add(this.dayView);
            resources.ApplyResources(this.tabPage1, "tabPage1");
            this.tabPage1.Name = "tabPage1";
            this.tabPage1.UseVisualStyleBackColor = true;
            // 
            // dayView
            // 
            resources.ApplyResources(this.dayView, "dayView");
            this.dayView.Name = "dayView";
            // 
            // tabPage3
            // 
            this.tabPage3.Controls.Add(this.weekView);
            resources.ApplyResources(this.tabPage3, "tabPage3");
            this.tabPage3.Name = "tabPage3";
            this.tabPage3.UseVisualStyleBackColor = true;
            // 
            // weekView
            // 
            resources.ApplyResources(this.weekView, "weekView");
            this.weekView.Name = "weekView";
            // 
            // tabPage2
            // 
            this.tabPage2.Controls.Add(this.monthViewSingle);
            resources.ApplyResources(this.tabPage2, "tabPage2");
            this.tabPage2.Name = "tabPage2";
            this.tabPage2.UseVisualStyleBackColor = true;
            // 
            // tabPage4
            // 
            this.tabPage4.Controls.Add(this.timeLineView);
            resources.ApplyResources(this.tabPage4, "tabPage4");
            this.tabPage4.Name = "tabPage4";
            this.tabPage4.UseVisualStyleBackColor = true;
            // 
            // timeLineView
            // 
            this.timeLineView.ColumnWidth = 0;
            resources.ApplyResources(this.timeLineView, "timeLineView");
            this.timeLineView.Name = "timeLineView";
            this.timeLineView.PrimaryInterval = timeInterval1;
            // 
            // lvwDropTarget
            // 
            resources.ApplyResources(this.lvwDropTarget, "lvwDropTarget");
            this.lvwDropTarget.Name = "lvwDropTarget";
            // 
            // chkAllowXOwnerDrag
            // 
            resources.ApplyResources(this.chkAllowXOwnerDrag, "chkAllowXOwnerDrag");
            this.chkAllowXOwnerDrag.Checked = true;
            this.chkAllowXOwnerDrag.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkAllowXOwnerDrag.Name = "chkAllowXOwnerDrag";
            this.chkAllowXOwnerDrag.UseVisualStyleBackColor = true;
            // 
            // chkAllowCopy
            // 
            resources.ApplyResources(this.chkAllowCopy, "chkAllowCopy");
            this.chkAllowCopy.Checked = true;
            this.chkAllowCopy.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkAllowCopy.Name = "chkAllowCopy";
            this.chkAllowCopy.UseVisualStyleBackColor = true;
            // 
            // chkDragDrop
            // 
            resources.ApplyResources(this.chkDragDrop, "chkDragDrop");
            this.chkDragDrop.Name = "chkDragDrop";
            this.chkDragDrop.UseVisualStyleBackColor = true;
            // 
            // splitContainer1
            // 
            resources.ApplyResources(this.splitContainer1, "splitContainer1");
            this.splitContainer1.Name = "splitContainer1";
            // 
            // splitContainer1.Panel1
            // 
            this.splitContainer1.Panel1.Controls.Add(this.tabControl1);
            // 
            // splitContainer1.Panel2
            // 
            this.splitContainer1.Panel2.Controls.Add(this.lvwDropTarget);
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.chkAllowXOwnerDrag);
            this.groupBox1.Controls.Add(this.chkAllowCopy);
            resources.ApplyResources(this.groupBox1, "groupBox1");
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.TabStop = false;
            // 
            // chkCancel
            // 
            resources.ApplyResources(this.chkCancel, "chkCancel");
            this.chkCancel.Name = "chkCancel";
            this.chkCancel.UseVisualStyleBackColor = true;
            // 
            // cboPhase
            // 
            resources.ApplyResources(this.cboPhase, "cboPhase");
            this.cboPhase.FormattingEnabled = true;
            this.cboPhase.Name = "cboPhase";
            // 
            // groupBox2
            // 
            this.groupBox2.Controls.Add(this.chkEnterEditMode);
            resources.ApplyResources(this.groupBox2, "groupBox2");
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.TabStop = false;
            // 
            // chkEnterEditMode
            // 
            resources.ApplyResources(this.chkEnterEditMode, "chkEnterEditMode");
            this.chkEnterEditMode.Name = "chkEnterEditMode";
            this.chkEnterEditMode.UseVisualStyleBackColor = true;
            // 
            // groupBox3
            // 
            this.groupBox3.Controls.Add(this.chkCancel);
            this.groupBox3.Controls.Add(this.cboPhase);
            this.groupBox3.Controls.Add(this.chkDragDrop);
            resources.ApplyResources(this.groupBox3, "groupBox3");
            this.groupBox3.Name = "groupBox3";
            this.groupBox3.TabStop = false;
            // 
            // groupBox4
            // 
            this.groupBox4.Controls.Add(this.chkClearSelection);
            resources.ApplyResources(this.groupBox4, "groupBox4");
            this.groupBox4.Name = "groupBox4";
            this.groupBox4.TabStop = false;
            // 
            // chkClearSelection
            // 
            resources.ApplyResources(this.chkClearSelection, "chkClearSelection");
            this.chkClearSelection.Name = "chkClearSelection";
            this.chkClearSelection.UseVisualStyleBackColor = true;
            // 
            // frmMain
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.groupBox4);
            this.Controls.Add(this.groupBox3);
            this.Controls.Add(this.groupBox2);
            this.Controls.Add(this.groupBox1);
            this.Controls.Add(this.splitContainer1);
            this.Controls.Add(this.monthViewMulti);
            this.Name = "frmMain";
            ((System.ComponentModel.ISupportInitialize)(this.monthViewSingle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.monthViewMulti)).EndInit();
            this.tabControl1.ResumeLayout(false);
            this.tabPage1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dayView)).EndInit();
            this.tabPage3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.weekView)).EndInit();
            this.tabPage2.ResumeLayout(false);
            this.tabPage4.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.timeLineView)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lvwDropTarget)).EndInit();
            this.splitContainer1.Panel1.ResumeLayout(false);
            this.splitContainer1.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).EndInit();
            this.splitContainer1.ResumeLayout(false);
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            this.groupBox3.ResumeLayout(false);
            this.groupBox3.PerformLayout();
            this.groupBox4.ResumeLayout(false);
            this.groupBox4.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion
    }
}

namespace ScrollbarResizing
{
    partial class Form1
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            this.ultraGrid1 = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.vertScrollbarWidthTrackbar = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.horizScrollbarHeightTrackbar = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel3 = new Infragistics.Win.Misc.UltraLabel();
            this.btnAppStylist = new Infragistics.Win.Misc.UltraButton();
            this.ultraLabel4 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel5 = new Infragistics.Win.Misc.UltraLabel();
            this.lblWidth = new Infragistics.Win.Misc.UltraLabel();
            this.lblHeight = new Infragistics.Win.Misc.UltraLabel();
            this.ultraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
            this.groupInformation = new Infragistics.Win.Misc.UltraGroupBox();
            this.vertArrowHeightTrackbar = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.horizArrowWidthTrackbar = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblArrowWidth = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel7 = new Infragistics.Win.Misc.UltraLabel();
            this.lblArrowHeight = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel9 = new Infragistics.Win.Misc.UltraLabel();
            this.lblSampleTitle = new Infragistics.Win.Misc.UltraLabel();
            this.panelHeader = new Infragistics.Win.Misc.UltraPanel();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.vertScrollbarWidthTrackbar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.horizScrollbarHeightTrackbar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.groupInformation)).BeginInit();
            this.groupInformation.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.vertArrowHeightTrackbar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.horizArrowWidthTrackbar)).BeginInit();
            this.panelHeader.ClientArea.SuspendLayout();
            this.panelHeader.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
            this.ultraGroupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraGrid1
            // 
            resources.ApplyResources(this.ultraGrid1, "ultraGrid1");
            this.ultraGrid1.Name = "ultraGrid1";
            // 
            // vertScrollbarWidthTrackbar
            // 
            resources.ApplyResources(this.vertScrollbarWidthTrackbar, "vertScrollbarWidthTrackbar");
            this.vertScrollbarWidthTrackbar.MaxValue = 30;
            this.vertScrollbarWidthTrackbar.Name = "vertScrollbarWidthTrackbar";
            this.vertScrollbarWidthTrackbar.Value = 5;
            this.vertScrollbarWidthTrackbar.ValueObject = 5;
            this.vertScrollbarWidthTrackbar.ValueChanged += new System.EventHandler(this.vertScrollbarWidthTrackbar_ValueChanged);
            // 
            // horizScrollbarHeightTrackbar
            // 
            resources.ApplyResources(this.horizScrollbarHeightTrackbar, "horizScrollbarHeightTrackbar");
            this.horizScrollbarHeightTrackbar.MaxValue = 30;
            this.horizScrollbarHeightTrackbar.Name = "horizScrollbarHeightTrackbar";
            this.horizScrollbarHeightTrackbar.Value = 5;
            this.horizScrollbarHeightTrackbar.ValueObject = 5;
            this.horizScrollbarHeightTrackbar.ValueChanged += new System.EventHandler(this.horizScrollbarHeightTrackbar_ValueChanged);
            // 
            // ultraLabel2
            // 
            resources.ApplyResources(appearance1, "appearance1");
            this.ultraLabel2.Appearance = appearance1;
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraLabel2.Name = "ultraLabel2";
            // 
            // ultraLabel3
            // 
            resources.ApplyResources(appearance2, "appearance2");
            this.ultraLabel3.Appearance = appearance2;
            resources.ApplyResources(this.ultraLabel3, "ultraLabel3");
            this.ultraLabel3.Name = "ultraLabel3";
            // 
            // btnAppStylist
            // 
            resources.ApplyResources(this.btnAppStylist, "btnAppStylist");
            this.btnAppStylist.Name = "btnAppStylist";
            this.btnAppStylist.Click += new System.EventHandler(this.btnAppStylist_Click);
            // 
            // ultraLabel4
            // 
            resources.ApplyResources(this.ultraLabel4, "ultraLabel4");
            this.ultraLabel4.Name = "ultraLabel4";
            // 
            // ultraLabel5
            // 
            resources.ApplyResources(this.ultraLabel5, "ultraLabel5");
            this.ultraLabel5.Name = "ultraLabel5";
            // 
            // lblWidth
            // 
            resources.ApplyResources(appearance3, "appearance3");
            this.lblWidth.Appearance = appearance3;
            resources.ApplyResources(this.lblWidth, "lblWidth");
            this.lblWidth.Name = "lblWidth";
            // 
            // lblHeight
            // 
            resources.ApplyResources(appearance4, "appearance4");
            this.lblHeight.Appearance = appearance4;
            resources.ApplyResources(this.lblHeight, "lblHeight");
            this.lblHeight.Name = "lblHeight";
            // 
            // ultraTree1
            // 
            resources.ApplyResources(this.ultraTree1, "ultraTree1");
            this.ultraTree1.Name = "ultraTree1";
            this.ultraTree1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // groupInformation
            // 
            this.groupInformation.Controls.Add(this.vertArrowHeightTrackbar);
            this.groupInformation.Controls.Add(this.horizArrowWidthTrackbar);
            this.groupInformation.Controls.Add(this.lblArrowWidth);
            this.groupInformation.Controls.Add(this.ultraLabel7);
            this.groupInformation.Controls.Add(this.lblArrowHeight);
            this.groupInformation.Controls.Add(this.ultraLabel9);
            this.groupInformation.Controls.Add(this.ultraLabel4);
            this.groupInformation.Controls.Add(this.vertScrollbarWidthTrackbar);
            this.groupInformation.Controls.Add(this.horizScrollbarHeightTrackbar);
            this.groupInformation.Controls.Add(this.lblHeight);
            this.groupInformation.Controls.Add(this.ultraLabel2);
            this.groupInformation.Controls.Add(this.lblWidth);
            this.groupInformation.Controls.Add(this.ultraLabel3);
            resources.ApplyResources(this.groupInformation, "groupInformation");
            this.groupInformation.Name = "groupInformation";
            // 
            // vertArrowHeightTrackbar
            // 
            resources.ApplyResources(this.vertArrowHeightTrackbar, "vertArrowHeightTrackbar");
            this.vertArrowHeightTrackbar.MaxValue = 30;
            this.vertArrowHeightTrackbar.Name = "vertArrowHeightTrackbar";
            this.vertArrowHeightTrackbar.Value = 5;
            this.vertArrowHeightTrackbar.ValueObject = 5;
            this.vertArrowHeightTrackbar.ValueChanged += new System.EventHandler(this.vertArrowHeightTrackbar_ValueChanged);
            // 
            // horizArrowWidthTrackbar
            // 
            resources.ApplyResources(this.horizArrowWidthTrackbar, "horizArrowWidthTrackbar");
            this.horizArrowWidthTrackbar.MaxValue = 30;
            this.horizArrowWidthTrackbar.Name = "horizArrowWidthTrackbar";
            this.horizArrowWidthTrackbar.Value = 5;
            this.horizArrowWidthTrackbar.ValueObject = 5;
            this.horizArrowWidthTrackbar.ValueChanged += new System.EventHandler(this.horizArrowWidthTrackbar_ValueChanged);
            // 
            // lblArrowWidth
            // 
            resources.ApplyResources(appearance5, "appearance5");
            this.lblArrowWidth.Appearance = appearance5;
            resources.ApplyResources(this.lblArrowWidth, "lblArrowWidth");
            this.lblArrowWidth.Name = "lblArrowWidth";
            // 
            // ultraLabel7
            // 
            resources.ApplyResources(appearance6, "appearance6");
            this.ultraLabel7.Appearance = appearance6;
            resources.ApplyResources(this.ultraLabel7, "ultraLabel7");
            this.ultraLabel7.Name = "ultraLabel7";
            // 
            // lblArrowHeight
            // 
            resources.ApplyResources(appearance7, "appearance7");
            this.lblArrowHeight.Appearance = appearance7;
            resources.ApplyResources(this.lblArrowHeight, "lblArrowHeight");
            this.lblArrowHeight.Name = "lblArrowHeight";
            // 
            // ultraLabel9
            // 
            resources.ApplyResources(appearance8, "appearance8");
            this.ultraLabel9.Appearance = appearance8;
            resources.ApplyResources(this.ultraLabel9, "ultraLabel9");
            this.ultraLabel9.Name = "ultraLabel9";
            // 
            // lblSampleTitle
            // 
            resources.ApplyResources(this.lblSampleTitle, "lblSampleTitle");
            appearance9.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(appearance9, "appearance9");
            this.lblSampleTitle.Appearance = appearance9;
            this.lblSampleTitle.Name = "lblSampleTitle";
            // 
            // panelHeader
            // 
            this.panelHeader.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched;
            this.panelHeader.ClientArea.Controls.Add(this.ultraLabel1);
            resources.ApplyResources(this.panelHeader, "panelHeader");
            this.panelHeader.Name = "panelHeader";
            // 
            // ultraLabel1
            // 
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            appearance10.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(appearance10, "appearance10");
            this.ultraLabel1.Appearance = appearance10;
            this.ultraLabel1.Name = "ultraLabel1";
            // 
            // ultraGroupBox1
            // 
            this.ultraGroupBox1.Controls.Add(this.ultraLabel5);
            this.ultraGroupBox1.Controls.Add(this.btnAppStylist);
            resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
            this.ultraGroupBox1.Name = "ultraGroupBox1";
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.ultraGroupBox1);
            this.Controls.Add(this.panelHeader);
            this.Controls.Add(this.groupInformation);
            this.Controls.Add(this.lblSampleTitle);
            this.Controls.Add(this.ultraTree1);
            this.Controls.Add(this.ultraGrid1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.vertScrollbarWidthTrackbar)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.horizScrollbarHeightTrackbar)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.groupInformation)).EndInit();
            this.groupInformation.ResumeLayout(false);
            this.groupInformation.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.vertArrowHeightTrackbar)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.horizArrowWidthTrackbar)).EndInit();
            this.panelHeader.ClientArea.ResumeLayout(false);
            this.panelHeader.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
            this.ultraGroupBox1.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion
        private Infragistics.Win.UltraWinGrid.UltraGrid ultraGrid1;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar vertScrollbarWidthTrackbar;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar horizScrollbarHeightTrackbar;
        private Infragistics.Win.Misc.UltraLabel ultraLabel2;
        private Infragistics.Win.Misc.UltraLabel ultraLabel3;
        private Infragistics.Win.Misc.UltraButton btnAppStylist;
        private Infragistics.Win.Misc.UltraLabel ultraLabel4;
        private Infragistics.Win.Misc.UltraLabel ultraLabel5;
        private Infragistics.Win.Misc.UltraLabel lblWidth;
        private Infragistics.Win.Misc.UltraLabel lblHeight;
        private Infragistics.Win.UltraWinTree.UltraTree ultraTree1;
        private Infragistics.Win.Misc.UltraGroupBox groupInformation;
        private Infragistics.Win.Misc.UltraLabel lblSampleTitle;
        private Infragistics.Win.Misc.UltraPanel panelHeader;
        private Infragistics.Win.Misc.UltraLabel ultraLabel1;
        private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar vertArrowHeightTrackbar;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar horizArrowWidthTrackbar;
        private Infragistics.Win.Misc.UltraLabel lblArrowWidth;
        private Infragistics.Win.Misc.UltraLabel ultraLabel7;
        private Infragistics.Win.Misc.UltraLabel lblArrowHeight;
        private Infragistics.Win.Misc.UltraLabel ultraLabel9;
    }
}

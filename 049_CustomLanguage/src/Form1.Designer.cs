namespace CustomLanguage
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
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			this.txtCode = new System.Windows.Forms.TextBox();
			this.tree = new System.Windows.Forms.TreeView();
			this.richTextBox1 = new System.Windows.Forms.RichTextBox();
			this.groupInformation = new Infragistics.Win.Misc.UltraGroupBox();
			this.lblImportantNote = new Infragistics.Win.Misc.UltraLabel();
			this.panelHeader = new Infragistics.Win.Misc.UltraPanel();
			this.lblSampleTitle = new Infragistics.Win.Misc.UltraLabel();
			this.statusStrip1 = new System.Windows.Forms.StatusStrip();
			this.statusErrors = new System.Windows.Forms.ToolStripStatusLabel();
			((System.ComponentModel.ISupportInitialize)(this.groupInformation)).BeginInit();
			this.groupInformation.SuspendLayout();
			this.panelHeader.ClientArea.SuspendLayout();
			this.panelHeader.SuspendLayout();
			this.statusStrip1.SuspendLayout();
			this.SuspendLayout();
			// 
			// txtCode
			// 
			resources.ApplyResources(this.txtCode, "txtCode");
			this.txtCode.Name = "txtCode";
			// 
			// tree
			// 
			resources.ApplyResources(this.tree, "tree");
			this.tree.Name = "tree";
			// 
			// richTextBox1
			// 
			resources.ApplyResources(this.richTextBox1, "richTextBox1");
			this.richTextBox1.Name = "richTextBox1";
			this.richTextBox1.ReadOnly = true;
			// 
			// groupInformation
			// 
			this.groupInformation.Controls.Add(this.lblImportantNote);
			resources.ApplyResources(this.groupInformation, "groupInformation");
			this.groupInformation.Name = "groupInformation";
			// 
			// lblImportantNote
			// 
			resources.ApplyResources(this.lblImportantNote, "lblImportantNote");
			this.lblImportantNote.Name = "lblImportantNote";
			// 
			// panelHeader
			// 
			this.panelHeader.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4;
			// 
			// panelHeader.ClientArea
			// 
			this.panelHeader.ClientArea.Controls.Add(this.lblSampleTitle);
			resources.ApplyResources(this.panelHeader, "panelHeader");
			this.panelHeader.Name = "panelHeader";
			// 
			// lblSampleTitle
			// 
			resources.ApplyResources(this.lblSampleTitle, "lblSampleTitle");
			resources.ApplyResources(appearance2, "appearance2");
			this.lblSampleTitle.Appearance = appearance2;
			this.lblSampleTitle.Name = "lblSampleTitle";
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
			// Form1
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.statusStrip1);
			this.Controls.Add(this.groupInformation);
			this.Controls.Add(this.panelHeader);
			this.Controls.Add(this.txtCode);
			this.Controls.Add(this.richTextBox1);
			this.Controls.Add(this.tree);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.Name = "Form1";
			((System.ComponentModel.ISupportInitialize)(this.groupInformation)).EndInit();
			this.groupInformation.ResumeLayout(false);
			this.panelHeader.ClientArea.ResumeLayout(false);
			this.panelHeader.ResumeLayout(false);
			this.statusStrip1.ResumeLayout(false);
			this.statusStrip1.PerformLayout();
			this.ResumeLayout(false);
			this.PerformLayout();

		}

		#endregion
		private System.Windows.Forms.TextBox txtCode;
		private System.Windows.Forms.TreeView tree;
		private System.Windows.Forms.RichTextBox richTextBox1;
		private Infragistics.Win.Misc.UltraGroupBox groupInformation;
		private Infragistics.Win.Misc.UltraLabel lblImportantNote;
		private Infragistics.Win.Misc.UltraPanel panelHeader;
		private Infragistics.Win.Misc.UltraLabel lblSampleTitle;
		private System.Windows.Forms.StatusStrip statusStrip1;
		private System.Windows.Forms.ToolStripStatusLabel statusErrors;
	}
}

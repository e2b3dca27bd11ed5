namespace Infragistics.Win.Samples
{
	partial class frmMain
	{
		private System.ComponentModel.IContainer components = null;
		private Infragistics.Win.Misc.UltraButton cmdStartStop;
		private System.Windows.Forms.TextBox txtSymbol;
		private Infragistics.Win.Misc.UltraLabel lblDescription;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel lnkLookup;

		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
			this.cmdStartStop = new Infragistics.Win.Misc.UltraButton();
			this.txtSymbol = new System.Windows.Forms.TextBox();
			this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
			this.lnkLookup = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
			this.SuspendLayout();
			// cmdStartStop
			resources.ApplyResources(this.cmdStartStop, "cmdStartStop");
			this.cmdStartStop.Name = "cmdStartStop";
			this.cmdStartStop.Click += new System.EventHandler(this.cmdStartStop_Click);
			// txtSymbol
			resources.ApplyResources(this.txtSymbol, "txtSymbol");
			this.txtSymbol.Name = "txtSymbol";
			this.txtSymbol.TextChanged += new System.EventHandler(this.txtSymbol_TextChanged);
			// lblDescription
			resources.ApplyResources(this.lblDescription, "lblDescription");
			this.lblDescription.Name = "lblDescription";
			// lnkLookup
			resources.ApplyResources(this.lnkLookup, "lnkLookup");
			this.lnkLookup.Name = "lnkLookup";
			this.lnkLookup.TabStop = true;
			// frmMain
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.lnkLookup);
			this.Controls.Add(this.lblDescription);
			this.Controls.Add(this.txtSymbol);
			this.Controls.Add(this.cmdStartStop);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
			this.Name = "frmMain";
			this.ResumeLayout(false);
			this.PerformLayout();
		}
	}
}

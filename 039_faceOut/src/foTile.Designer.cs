#pragma warning disable 1591
namespace faceOut
{
public partial class fotile : System.Windows.Forms.UserControl
{
	
	// UserControl overrides dispose to clean up the component list.
	[System.Diagnostics.DebuggerNonUserCode()]
	protected override void Dispose(bool disposing)
	{
		if (disposing && components != null)
			components.Dispose();
		base.Dispose(disposing);
	}
	
	// Required by the Windows Form Designer
	private System.ComponentModel.IContainer components;
	
	// NOTE: The following procedure is required by the Windows Form Designer
	// It can be modified using the Windows Form Designer.  
	// Do not modify it using the code editor.
	[System.Diagnostics.DebuggerStepThrough()]
	private void InitializeComponent()
	{
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance33 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance35 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(fotile));
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance32 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance34 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
            this.linkLabelCompany = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.linkLabelPhoneFax = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.linkLabelStateZipCountry = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.linkLabelCity = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.linkLabelStreet = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.linkLabelName = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.linkLabelId = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.picCustomer = new System.Windows.Forms.PictureBox();
            this.customerTileStyleLibraryComponent = new Infragistics.Win.AppStyling.StyleLibraryComponent(this.components);
            this.ultraPanel1.ClientArea.SuspendLayout();
            this.ultraPanel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraPanel1
            // 
            this.ultraPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            // 
            // ultraPanel1.ClientArea
            // 
            this.ultraPanel1.ClientArea.BackColor = System.Drawing.SystemColors.Window;
            this.ultraPanel1.ClientArea.BackColorInternal = System.Drawing.SystemColors.Window;
            this.ultraPanel1.ClientArea.Controls.Add(this.linkLabelCompany);
            this.ultraPanel1.ClientArea.Controls.Add(this.linkLabelPhoneFax);
            this.ultraPanel1.ClientArea.Controls.Add(this.linkLabelStateZipCountry);
            this.ultraPanel1.ClientArea.Controls.Add(this.linkLabelCity);
            this.ultraPanel1.ClientArea.Controls.Add(this.linkLabelStreet);
            this.ultraPanel1.ClientArea.Controls.Add(this.linkLabelName);
            this.ultraPanel1.ClientArea.Controls.Add(this.linkLabelId);
            this.ultraPanel1.ClientArea.Controls.Add(this.picCustomer);
            appearance33.BackColor = System.Drawing.SystemColors.Window;
            this.ultraPanel1.ClientAreaAppearance = appearance33;
            appearance35.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(86)))), ((int)(((byte)(86)))), ((int)(((byte)(86)))));
            this.ultraPanel1.DefaultClientAreaAppearance = appearance35;
            this.ultraPanel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ultraPanel1.Location = new System.Drawing.Point(0, 0);
            this.ultraPanel1.Name = "ultraPanel1";
            this.ultraPanel1.Size = new System.Drawing.Size(310, 195);
            this.ultraPanel1.TabIndex = 0;
            // 
            // linkLabelCompany
            // 
            this.linkLabelCompany.AutoSize = true;
            this.linkLabelCompany.Location = new System.Drawing.Point(87, 45);
            this.linkLabelCompany.Name = "linkLabelCompany";
            this.linkLabelCompany.Size = new System.Drawing.Size(59, 15);
            this.linkLabelCompany.TabIndex = 10;
            this.linkLabelCompany.TabStop = true;
            this.linkLabelCompany.Value = "linkLabelCompany";
            this.linkLabelCompany.Click += new System.EventHandler(this.linkLabelCompany_Click);
            // 
            // linkLabelPhoneFax
            // 
            this.linkLabelPhoneFax.AutoSize = true;
            this.linkLabelPhoneFax.Location = new System.Drawing.Point(87, 159);
            this.linkLabelPhoneFax.Name = "linkLabelPhoneFax";
            this.linkLabelPhoneFax.Size = new System.Drawing.Size(71, 15);
            this.linkLabelPhoneFax.TabIndex = 5;
            this.linkLabelPhoneFax.TabStop = true;
            this.linkLabelPhoneFax.Value = "linkLabelPhone";
            this.linkLabelPhoneFax.Click += new System.EventHandler(this.linkLabelPhoneFax_Click);
            // 
            // linkLabelStateZipCountry
            // 
            appearance1.ForeColor = System.Drawing.Color.DodgerBlue;
            this.linkLabelStateZipCountry.Appearance = appearance1;
            this.linkLabelStateZipCountry.AutoSize = true;
            this.linkLabelStateZipCountry.Location = new System.Drawing.Point(87, 138);
            this.linkLabelStateZipCountry.Name = "linkLabelStateZipCountry";
            this.linkLabelStateZipCountry.Size = new System.Drawing.Size(118, 15);
            this.linkLabelStateZipCountry.TabIndex = 8;
            this.linkLabelStateZipCountry.TabStop = true;
            this.linkLabelStateZipCountry.Value = "linkLabelStateZipCountry";
            this.linkLabelStateZipCountry.Click += new System.EventHandler(this.linkLabelStateZipCountry_Click);
            // 
            // linkLabelCity
            // 
            this.linkLabelCity.Location = new System.Drawing.Point(87, 117);
            this.linkLabelCity.Name = "linkLabelCity";
            this.linkLabelCity.Size = new System.Drawing.Size(61, 15);
            this.linkLabelCity.TabIndex = 7;
            this.linkLabelCity.TabStop = true;
            this.linkLabelCity.Value = "linkLabelCity";
            this.linkLabelCity.Click += new System.EventHandler(this.linkLabelCity_Click);
            // 
            // linkLabelStreet
            // 
            this.linkLabelStreet.AutoSize = true;
            this.linkLabelStreet.Location = new System.Drawing.Point(87, 96);
            this.linkLabelStreet.Name = "linkLabelStreet";
            this.linkLabelStreet.Size = new System.Drawing.Size(67, 15);
            this.linkLabelStreet.TabIndex = 6;
            this.linkLabelStreet.TabStop = true;
            this.linkLabelStreet.Value = "linkLabelStreet";
            this.linkLabelStreet.Click += new System.EventHandler(this.linkLabelStreet_Click);
            // 
            // linkLabelName
            // 
            this.linkLabelName.AutoSize = true;
            this.linkLabelName.Location = new System.Drawing.Point(87, 66);
            this.linkLabelName.Name = "linkLabelName";
            this.linkLabelName.Size = new System.Drawing.Size(57, 15);
            this.linkLabelName.TabIndex = 9;
            this.linkLabelName.TabStop = true;
            this.linkLabelName.Value = "linkLabelName";
            this.linkLabelName.Click += new System.EventHandler(this.linkLabelName_Click);
            // 
            // linkLabelId
            // 
            appearance32.FontData.BoldAsString = "False";
            this.linkLabelId.Appearance = appearance32;
            this.linkLabelId.AutoSize = true;
            this.linkLabelId.Location = new System.Drawing.Point(87, 26);
            this.linkLabelId.Name = "linkLabelId";
            this.linkLabelId.Size = new System.Drawing.Size(29, 15);
            this.linkLabelId.TabIndex = 6;
            this.linkLabelId.TabStop = true;
            this.linkLabelId.Value = "01234";
            this.linkLabelId.Click += new System.EventHandler(this.linkLabelId_Click);
            // 
            // picCustomer
            // 
            this.picCustomer.Location = new System.Drawing.Point(3, 5);
            this.picCustomer.Name = "picCustomer";
            this.picCustomer.Size = new System.Drawing.Size(78, 167);
            this.picCustomer.TabIndex = 0;
            this.picCustomer.TabStop = false;
            // 
            // customerTileStyleLibraryComponent
            // 
            this.customerTileStyleLibraryComponent.LoadStyleOnControlLoad = Infragistics.Win.DefaultableBoolean.False;
            // 
            // fotile
            // 
            this.Controls.Add(this.ultraPanel1);
            this.ForeColor = System.Drawing.Color.DimGray;
            this.Name = "fotile";
            this.Size = new System.Drawing.Size(310, 195);
            this.ultraPanel1.ClientArea.ResumeLayout(false);
            this.ultraPanel1.ResumeLayout(false);
            this.ultraPanel1.PerformLayout();
            this.ResumeLayout(false);
	}
    internal Infragistics.Win.Misc.UltraPanel ultraPanel1;
    internal System.Windows.Forms.PictureBox picCustomer;
    private Infragistics.Win.AppStyling.StyleLibraryComponent customerTileStyleLibraryComponent;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel linkLabelCompany;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel linkLabelId;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel linkLabelPhoneFax;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel linkLabelStateZipCountry;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel linkLabelCity;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel linkLabelStreet;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel linkLabelName;
}

}

#pragma warning restore 1591

namespace faceOut
{
    partial class foTilePane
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

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(foTilePane));
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            this.foTilePanel = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.CustImagePane = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
            this.CustAddressCountryLabel = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.CustPostalCodeLabel = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.CustAddressCityLabel = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.CustAddressLabel = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.FaxNumberLabel = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.PhoneNumberLabel = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.CompanyNameLabel = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.CustomerNameLabel = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.SuspendLayout();
            // 
            // foTilePanel
            // 
            this.foTilePanel.BorderShadowColor = System.Drawing.Color.Empty;
            resources.ApplyResources(this.foTilePanel, "foTilePanel");
            this.foTilePanel.Name = "foTilePanel";
            this.foTilePanel.StyleSetName = "CustomerDataUltraTile";
            // 
            // CustImagePane
            // 
            this.CustImagePane.BorderShadowColor = System.Drawing.Color.Empty;
            resources.ApplyResources(this.CustImagePane, "CustImagePane");
            this.CustImagePane.Name = "CustImagePane";
            this.CustImagePane.StyleSetName = "UserPictureStyles";
            // 
            // CustAddressCountryLabel
            // 
            resources.ApplyResources(appearance1, "appearance1");
            this.CustAddressCountryLabel.Appearance = appearance1;
            resources.ApplyResources(this.CustAddressCountryLabel, "CustAddressCountryLabel");
            this.CustAddressCountryLabel.Name = "CustAddressCountryLabel";
            this.CustAddressCountryLabel.TabStop = true;
            // 
            // CustPostalCodeLabel
            // 
            resources.ApplyResources(appearance2, "appearance2");
            this.CustPostalCodeLabel.Appearance = appearance2;
            resources.ApplyResources(this.CustPostalCodeLabel, "CustPostalCodeLabel");
            this.CustPostalCodeLabel.Name = "CustPostalCodeLabel";
            this.CustPostalCodeLabel.TabStop = true;
            // 
            // CustAddressCityLabel
            // 
            resources.ApplyResources(appearance3, "appearance3");
            this.CustAddressCityLabel.Appearance = appearance3;
            resources.ApplyResources(this.CustAddressCityLabel, "CustAddressCityLabel");
            this.CustAddressCityLabel.Name = "CustAddressCityLabel";
            this.CustAddressCityLabel.TabStop = true;
            // 
            // CustAddressLabel
            // 
            resources.ApplyResources(appearance4, "appearance4");
            this.CustAddressLabel.Appearance = appearance4;
            resources.ApplyResources(this.CustAddressLabel, "CustAddressLabel");
            this.CustAddressLabel.Name = "CustAddressLabel";
            this.CustAddressLabel.TabStop = true;
            // 
            // FaxNumberLabel
            // 
            resources.ApplyResources(appearance5, "appearance5");
            this.FaxNumberLabel.Appearance = appearance5;
            resources.ApplyResources(this.FaxNumberLabel, "FaxNumberLabel");
            this.FaxNumberLabel.Name = "FaxNumberLabel";
            this.FaxNumberLabel.TabStop = true;
            // 
            // PhoneNumberLabel
            // 
            resources.ApplyResources(appearance6, "appearance6");
            this.PhoneNumberLabel.Appearance = appearance6;
            resources.ApplyResources(this.PhoneNumberLabel, "PhoneNumberLabel");
            this.PhoneNumberLabel.Name = "PhoneNumberLabel";
            this.PhoneNumberLabel.TabStop = true;
            // 
            // CompanyNameLabel
            // 
            resources.ApplyResources(appearance7, "appearance7");
            this.CompanyNameLabel.Appearance = appearance7;
            resources.ApplyResources(this.CompanyNameLabel, "CompanyNameLabel");
            this.CompanyNameLabel.Name = "CompanyNameLabel";
            this.CompanyNameLabel.StyleSetName = "CustomerDataUltraTileTextHeader";
            this.CompanyNameLabel.TabStop = true;
            this.CompanyNameLabel.LinkClicked += new Infragistics.Win.FormattedLinkLabel.LinkClickedEventHandler(this.CompanyNameLabelLinkClicked);
            // 
            // CustomerNameLabel
            // 
            resources.ApplyResources(appearance8, "appearance8");
            this.CustomerNameLabel.Appearance = appearance8;
            resources.ApplyResources(this.CustomerNameLabel, "CustomerNameLabel");
            this.CustomerNameLabel.Name = "CustomerNameLabel";
            this.CustomerNameLabel.TabStop = true;
            // 
            // foTilePane
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.CustImagePane);
            this.Controls.Add(this.CustAddressCountryLabel);
            this.Controls.Add(this.CustPostalCodeLabel);
            this.Controls.Add(this.CustAddressCityLabel);
            this.Controls.Add(this.CustAddressLabel);
            this.Controls.Add(this.FaxNumberLabel);
            this.Controls.Add(this.PhoneNumberLabel);
            this.Controls.Add(this.CompanyNameLabel);
            this.Controls.Add(this.CustomerNameLabel);
            this.Controls.Add(this.foTilePanel);
            this.DoubleBuffered = true;
            this.Name = "foTilePane";
            this.ResumeLayout(false);

        }

        #endregion

        private Infragistics.Win.UltraWinEditors.UltraPictureBox foTilePanel;
        private Infragistics.Win.UltraWinEditors.UltraPictureBox CustImagePane;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel CustAddressCountryLabel;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel CustPostalCodeLabel;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel CustAddressCityLabel;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel CustAddressLabel;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel FaxNumberLabel;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel PhoneNumberLabel;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel CompanyNameLabel;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel CustomerNameLabel;

    }
}

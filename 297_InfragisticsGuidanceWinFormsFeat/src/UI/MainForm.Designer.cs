namespace Infragistics.Guidance.WinForms.FeatureBrowser.UI
{
   partial class MainForm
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
         System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainForm));
         Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
         Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
         Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
         Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
         Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
         this.categoryExplorer = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar();
         this.searchControlHost = new System.Windows.Forms.Panel();
         this.vbButton = new Infragistics.Win.Misc.UltraButton();
         this.csharpButton = new Infragistics.Win.Misc.UltraButton();
         this.launchButton = new Infragistics.Win.Misc.UltraButton();
         this.selectedItemDescription = new Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor();
         this.selectedItemName = new Infragistics.Win.Misc.UltraLabel();
         this.logo = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
         this.ugbContainer = new Infragistics.Win.Misc.UltraGroupBox();
         ((System.ComponentModel.ISupportInitialize)(this.categoryExplorer)).BeginInit();
         ((System.ComponentModel.ISupportInitialize)(this.ugbContainer)).BeginInit();
         this.ugbContainer.SuspendLayout();
         this.SuspendLayout();
         // 
         // categoryExplorer
         // 
         resources.ApplyResources(this.categoryExplorer, "categoryExplorer");
         this.categoryExplorer.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer;
         this.categoryExplorer.Name = "categoryExplorer";
         this.categoryExplorer.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar;
         this.categoryExplorer.SelectedGroupChanged += new Infragistics.Win.UltraWinExplorerBar.SelectedGroupChangedEventHandler(this.CategoryExplorerSelectedGroupChanged);
         // 
         // searchControlHost
         // 
         resources.ApplyResources(this.searchControlHost, "searchControlHost");
         this.searchControlHost.BackColor = System.Drawing.Color.Transparent;
         this.searchControlHost.Name = "searchControlHost";
         // 
         // vbButton
         // 
         resources.ApplyResources(this.vbButton, "vbButton");
         appearance1.Image = resources.GetObject("appearance1.Image");
         resources.ApplyResources(appearance1, "appearance1");
         this.vbButton.Appearance = appearance1;
         this.vbButton.ButtonStyle = (Infragistics.Win.UIElementButtonStyle)4;
         this.vbButton.Name = "vbButton";
         this.vbButton.StyleSetName = "navButton";
         this.vbButton.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
         this.vbButton.Click += new System.EventHandler(this.VbButtonClick);
         // 
         // csharpButton
         // 
         resources.ApplyResources(this.csharpButton, "csharpButton");
         appearance2.Image = resources.GetObject("appearance2.Image");
         this.csharpButton.Appearance = appearance2;
         this.csharpButton.Name = "csharpButton";
         this.csharpButton.StyleSetName = "navButton";
         this.csharpButton.Click += new System.EventHandler(this.CsharpButtonClick);
         // 
         // launchButton
         // 
         appearance3.Image = resources.GetObject("appearance3.Image");
         this.launchButton.Appearance = appearance3;
         resources.ApplyResources(this.launchButton, "launchButton");
         this.launchButton.Name = "launchButton";
         this.launchButton.StyleSetName = "navButton";
         this.launchButton.Click += new System.EventHandler(this.LaunchButtonClick);
         // 
         // selectedItemDescription
         // 
         resources.ApplyResources(this.selectedItemDescription, "selectedItemDescription");
         this.selectedItemDescription.Name = "selectedItemDescription";
         this.selectedItemDescription.ReadOnly = true;
         // 
         // selectedItemName
         // 
         resources.ApplyResources(this.selectedItemName, "selectedItemName");
         resources.ApplyResources(appearance4, "appearance4");
         this.selectedItemName.Appearance = appearance4;
         this.selectedItemName.Name = "selectedItemName";
         this.selectedItemName.StyleSetName = "sampleTitle";
         // 
         // logo
         // 
         appearance5.BackColor = System.Drawing.Color.Transparent;
         appearance5.ImageHAlign = Infragistics.Win.HAlign.Left;
         this.logo.Appearance = appearance5;
         this.logo.BackColor = System.Drawing.Color.Transparent;
         this.logo.BorderShadowColor = System.Drawing.Color.Empty;
         this.logo.Image = resources.GetObject("logo.Image");
         resources.ApplyResources(this.logo, "logo");
         this.logo.Name = "logo";
         this.logo.UseAppStyling = false;
         // 
         // ugbContainer
         // 
         this.ugbContainer.Controls.Add(this.searchControlHost);
         this.ugbContainer.Controls.Add(this.vbButton);
         this.ugbContainer.Controls.Add(this.csharpButton);
         this.ugbContainer.Controls.Add(this.launchButton);
         this.ugbContainer.Controls.Add(this.selectedItemDescription);
         this.ugbContainer.Controls.Add(this.selectedItemName);
         this.ugbContainer.Controls.Add(this.logo);
         resources.ApplyResources(this.ugbContainer, "ugbContainer");
         this.ugbContainer.Name = "ugbContainer";
         this.ugbContainer.StyleSetName = "gbHeader";
         // 
         // MainForm
         // 
         resources.ApplyResources(this, "$this");
         this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
         this.BackColor = System.Drawing.Color.White;
         this.Controls.Add(this.categoryExplorer);
         this.Controls.Add(this.ugbContainer);
         this.Name = "MainForm";
         this.Load += new System.EventHandler(this.MainForm_Load);
         ((System.ComponentModel.ISupportInitialize)(this.categoryExplorer)).EndInit();
         ((System.ComponentModel.ISupportInitialize)(this.ugbContainer)).EndInit();
         this.ugbContainer.ResumeLayout(false);
         this.ResumeLayout(false);
      }

      #endregion

      private Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar categoryExplorer;
      private Infragistics.Win.Misc.UltraLabel selectedItemName;
      private Infragistics.Win.UltraWinEditors.UltraPictureBox logo;
      private Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor selectedItemDescription;
      private Infragistics.Win.Misc.UltraButton vbButton;
      private Infragistics.Win.Misc.UltraButton csharpButton;
      private Infragistics.Win.Misc.UltraButton launchButton;
      private System.Windows.Forms.Panel searchControlHost;
      private Infragistics.Win.Misc.UltraGroupBox ugbContainer;
   }
}

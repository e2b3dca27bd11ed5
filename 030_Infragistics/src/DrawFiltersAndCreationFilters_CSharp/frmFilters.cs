/*
 * Runs a Windows Forms window with two nested tab controls: one shows a scrolling-marquee draw
 * filter on an UltraLabel, the other shows a creation filter that embeds a button in a second
 * UltraLabel. Load builds both filters from the checkbox states, and the checkbox, trackbar and
 * button handlers then change the live filter or label. Tab changes and scroll-direction changes
 * write the shared fields ptArrow, orientation, arrowColor and ctrlContainingItemToPointAt, then
 * queue OnShowArrow with BeginInvoke. OnShowArrow reads those fields when it runs, so whichever
 * call last set them decides the arrow that appears.
 */
using System;
using Infragistics.StyleLibrary;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.AppStyling;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinTabs;

namespace DrawFiltersAndCreationFilters_CSharp
{
	public class frmFilters : System.Windows.Forms.Form
	{
        private System.Windows.Forms.Panel pnlMain;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlMain;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl2;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage2;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl3;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage3;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl4;
        private System.Windows.Forms.Label lblBasicCreationFilter;
        private System.Windows.Forms.Panel pnlBasicCreationFilterControl;
        private System.Windows.Forms.Panel pnlBasicCreationFilterSettings;
        private System.Windows.Forms.Panel pnlBasicDrawFilterControl;
        private System.Windows.Forms.Panel pnlBasicDrawFilterSettings;
        private System.Windows.Forms.CheckBox chkBasicDrawFilterUseFilter;
        private System.Windows.Forms.CheckBox chkBasicCreationFilterUseFilter;
        private Infragistics.Win.Misc.UltraLabel labelBasicDrawFilter;
        private System.Windows.Forms.CheckBox chkBasicDrawFilterScrollLeft;
        private System.Windows.Forms.TextBox txtBasicDrawFilterLabelText;
        private Infragistics.Win.Misc.UltraButton btnBasicDrawFilterApply;
        private Infragistics.Win.Misc.UltraLabel lblBasicDrawFilterChangeText;
        private System.Windows.Forms.TrackBar trackBarBasicDrawFilterSpeed;
        private Infragistics.Win.Misc.UltraLabel lblBasicDrawFilterScrollSpeed;
        private System.Windows.Forms.CheckBox chkBasicDrawFilterHotTracking;
        private System.Windows.Forms.CheckBox chkBasicDrawFilterShowImage;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlDrawFilters;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlCreationFilters;
        private System.Windows.Forms.Label lblBasicDrawFilter;
        private Infragistics.Win.Misc.UltraLabel labelBasicCreationFilter;






        private System.ComponentModel.Container components = null;

        // visual cue
        private bool formIsLoaded;
        /// <summary>
        /// Tip of the next arrow, relative to ctrlContainingItemToPointAt. Point.Empty means no
        /// arrow, and OnShowArrow then shows nothing.
        /// </summary>
        private Point ptArrow;
        /// <summary>
        /// Holds only the most recent cue form; each OnShowArrow replaces the reference with a new
        /// form.
        /// </summary>
        private Infragistics.Samples.Utilities.VisualCueForm visualCue;
        private Control ctrlContainingItemToPointAt;
        private Infragistics.Samples.Utilities.ArrowOrientation orientation;
        /// <summary>
        /// Starts as Red. ShowArrowForTab sets it back to Red, and the scroll-direction handler
        /// passes Yellow through ShowArrow.
        /// </summary>
        private Color arrowColor = Color.Red;

		public frmFilters()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// The components container is disposed only on an explicit Dispose, not when the call
			// comes from finalization.
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}


		/// <summary>
		/// Builds the control tree, reading texts and sizes from the resource file through
		/// ApplyResources. It sets the speed trackbar to the range 4 to 8 with 6 as the start,
		/// leaves both use-filter checkboxes and scroll-left checked, and routes both inner tab
		/// controls to OnActiveSampleTabChanged. Layout is suspended before setup and resumed after
		/// it.
		/// </summary>
		private void InitializeComponent()
		{
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmFilters));
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            this.ultraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.pnlBasicDrawFilterSettings = new System.Windows.Forms.Panel();
            this.chkBasicDrawFilterHotTracking = new System.Windows.Forms.CheckBox();
            this.chkBasicDrawFilterShowImage = new System.Windows.Forms.CheckBox();
            this.lblBasicDrawFilterScrollSpeed = new Infragistics.Win.Misc.UltraLabel();
            this.trackBarBasicDrawFilterSpeed = new System.Windows.Forms.TrackBar();
            this.lblBasicDrawFilterChangeText = new Infragistics.Win.Misc.UltraLabel();
            this.btnBasicDrawFilterApply = new Infragistics.Win.Misc.UltraButton();
            this.txtBasicDrawFilterLabelText = new System.Windows.Forms.TextBox();
            this.chkBasicDrawFilterScrollLeft = new System.Windows.Forms.CheckBox();
            this.chkBasicDrawFilterUseFilter = new System.Windows.Forms.CheckBox();
            this.pnlBasicDrawFilterControl = new System.Windows.Forms.Panel();
            this.labelBasicDrawFilter = new Infragistics.Win.Misc.UltraLabel();
            this.lblBasicDrawFilter = new System.Windows.Forms.Label();
            this.ultraTabPageControl4 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.pnlBasicCreationFilterSettings = new System.Windows.Forms.Panel();
            this.chkBasicCreationFilterUseFilter = new System.Windows.Forms.CheckBox();
            this.pnlBasicCreationFilterControl = new System.Windows.Forms.Panel();
            this.labelBasicCreationFilter = new Infragistics.Win.Misc.UltraLabel();
            this.lblBasicCreationFilter = new System.Windows.Forms.Label();
            this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.tabControlDrawFilters = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage2 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.tabControlCreationFilters = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage3 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.pnlMain = new System.Windows.Forms.Panel();
            this.tabControlMain = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.ultraTabPageControl3.SuspendLayout();
            this.pnlBasicDrawFilterSettings.SuspendLayout();
            this.trackBarBasicDrawFilterSpeed.BeginInit();
            this.pnlBasicDrawFilterControl.SuspendLayout();
            this.ultraTabPageControl4.SuspendLayout();
            this.pnlBasicCreationFilterSettings.SuspendLayout();
            this.pnlBasicCreationFilterControl.SuspendLayout();
            this.ultraTabPageControl1.SuspendLayout();
            this.tabControlDrawFilters.BeginInit();
            this.tabControlDrawFilters.SuspendLayout();
            this.ultraTabPageControl2.SuspendLayout();
            this.tabControlCreationFilters.BeginInit();
            this.tabControlCreationFilters.SuspendLayout();
            this.pnlMain.SuspendLayout();
            this.tabControlMain.BeginInit();
            this.tabControlMain.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraTabPageControl3
            // 
            resources.ApplyResources(this.ultraTabPageControl3, "ultraTabPageControl3");
            this.ultraTabPageControl3.Controls.Add(this.pnlBasicDrawFilterSettings);
            this.ultraTabPageControl3.Controls.Add(this.pnlBasicDrawFilterControl);
            this.ultraTabPageControl3.Controls.Add(this.lblBasicDrawFilter);
            this.ultraTabPageControl3.Name = "ultraTabPageControl3";
            // 
            // pnlBasicDrawFilterSettings
            // 
            resources.ApplyResources(this.pnlBasicDrawFilterSettings, "pnlBasicDrawFilterSettings");
            this.pnlBasicDrawFilterSettings.BackColor = System.Drawing.Color.Transparent;
            this.pnlBasicDrawFilterSettings.Controls.Add(this.chkBasicDrawFilterHotTracking);
            this.pnlBasicDrawFilterSettings.Controls.Add(this.chkBasicDrawFilterShowImage);
            this.pnlBasicDrawFilterSettings.Controls.Add(this.lblBasicDrawFilterScrollSpeed);
            this.pnlBasicDrawFilterSettings.Controls.Add(this.trackBarBasicDrawFilterSpeed);
            this.pnlBasicDrawFilterSettings.Controls.Add(this.lblBasicDrawFilterChangeText);
            this.pnlBasicDrawFilterSettings.Controls.Add(this.btnBasicDrawFilterApply);
            this.pnlBasicDrawFilterSettings.Controls.Add(this.txtBasicDrawFilterLabelText);
            this.pnlBasicDrawFilterSettings.Controls.Add(this.chkBasicDrawFilterScrollLeft);
            this.pnlBasicDrawFilterSettings.Controls.Add(this.chkBasicDrawFilterUseFilter);
            this.pnlBasicDrawFilterSettings.Name = "pnlBasicDrawFilterSettings";
            // 
            // chkBasicDrawFilterHotTracking
            // 
            resources.ApplyResources(this.chkBasicDrawFilterHotTracking, "chkBasicDrawFilterHotTracking");
            this.chkBasicDrawFilterHotTracking.Name = "chkBasicDrawFilterHotTracking";
            this.chkBasicDrawFilterHotTracking.CheckedChanged += new System.EventHandler(this.chkBasicDrawFilterHotTracking_CheckedChanged);
            // 
            // chkBasicDrawFilterShowImage
            // 
            resources.ApplyResources(this.chkBasicDrawFilterShowImage, "chkBasicDrawFilterShowImage");
            this.chkBasicDrawFilterShowImage.Name = "chkBasicDrawFilterShowImage";
            this.chkBasicDrawFilterShowImage.CheckedChanged += new System.EventHandler(this.chkBasicDrawFilterShowImage_CheckedChanged);
            // 
            // lblBasicDrawFilterScrollSpeed
            // 
            resources.ApplyResources(this.lblBasicDrawFilterScrollSpeed, "lblBasicDrawFilterScrollSpeed");
            this.lblBasicDrawFilterScrollSpeed.Name = "lblBasicDrawFilterScrollSpeed";
            // 
            // trackBarBasicDrawFilterSpeed
            // 
            resources.ApplyResources(this.trackBarBasicDrawFilterSpeed, "trackBarBasicDrawFilterSpeed");
            this.trackBarBasicDrawFilterSpeed.BackColor = System.Drawing.SystemColors.ControlDark;
            this.trackBarBasicDrawFilterSpeed.Maximum = 8;
            this.trackBarBasicDrawFilterSpeed.Minimum = 4;
            this.trackBarBasicDrawFilterSpeed.Name = "trackBarBasicDrawFilterSpeed";
            this.trackBarBasicDrawFilterSpeed.TickStyle = System.Windows.Forms.TickStyle.Both;
            this.trackBarBasicDrawFilterSpeed.Value = 6;
            this.trackBarBasicDrawFilterSpeed.ValueChanged += new System.EventHandler(this.trackBarBasicDrawFilterSpeed_ValueChanged);
            // 
            // lblBasicDrawFilterChangeText
            // 
            resources.ApplyResources(this.lblBasicDrawFilterChangeText, "lblBasicDrawFilterChangeText");
            this.lblBasicDrawFilterChangeText.Name = "lblBasicDrawFilterChangeText";
            // 
            // btnBasicDrawFilterApply
            // 
            resources.ApplyResources(this.btnBasicDrawFilterApply, "btnBasicDrawFilterApply");
            this.btnBasicDrawFilterApply.Name = "btnBasicDrawFilterApply";
            this.btnBasicDrawFilterApply.Click += new System.EventHandler(this.btnBasicDrawFilterApply_Click);
            // 
            // txtBasicDrawFilterLabelText
            // 
            resources.ApplyResources(this.txtBasicDrawFilterLabelText, "txtBasicDrawFilterLabelText");
            this.txtBasicDrawFilterLabelText.Name = "txtBasicDrawFilterLabelText";
            // 
            // chkBasicDrawFilterScrollLeft
            // 
            resources.ApplyResources(this.chkBasicDrawFilterScrollLeft, "chkBasicDrawFilterScrollLeft");
            this.chkBasicDrawFilterScrollLeft.Checked = true;
            this.chkBasicDrawFilterScrollLeft.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkBasicDrawFilterScrollLeft.Name = "chkBasicDrawFilterScrollLeft";
            this.chkBasicDrawFilterScrollLeft.CheckedChanged += new System.EventHandler(this.chkBasicDrawFilterScrollLeft_CheckedChanged);
            // 
            // chkBasicDrawFilterUseFilter
            // 
            resources.ApplyResources(this.chkBasicDrawFilterUseFilter, "chkBasicDrawFilterUseFilter");
            this.chkBasicDrawFilterUseFilter.Checked = true;
            this.chkBasicDrawFilterUseFilter.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkBasicDrawFilterUseFilter.Name = "chkBasicDrawFilterUseFilter";
            this.chkBasicDrawFilterUseFilter.CheckedChanged += new System.EventHandler(this.chkBasicDrawFilterUseFilter_CheckedChanged);
            // 
            // pnlBasicDrawFilterControl
            // 
            resources.ApplyResources(this.pnlBasicDrawFilterControl, "pnlBasicDrawFilterControl");
            this.pnlBasicDrawFilterControl.BackColor = System.Drawing.SystemColors.ControlDark;
            this.pnlBasicDrawFilterControl.Controls.Add(this.labelBasicDrawFilter);
            this.pnlBasicDrawFilterControl.Name = "pnlBasicDrawFilterControl";
            // 
            // labelBasicDrawFilter
            // 
            resources.ApplyResources(this.labelBasicDrawFilter, "labelBasicDrawFilter");
            appearance4.BackColor = System.Drawing.Color.Aquamarine;
            appearance4.BackColor2 = System.Drawing.Color.Turquoise;
            appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            resources.ApplyResources(appearance4, "appearance4");
            this.labelBasicDrawFilter.Appearance = appearance4;
            this.labelBasicDrawFilter.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Etched;
            this.labelBasicDrawFilter.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft;
            appearance5.BackColor = System.Drawing.Color.GreenYellow;
            appearance5.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
            appearance5.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString");
            appearance5.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString");
            appearance5.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString");
            appearance5.ForeColor = System.Drawing.Color.Red;
            resources.ApplyResources(appearance5, "appearance5");
            this.labelBasicDrawFilter.HotTrackAppearance = appearance5;
            this.labelBasicDrawFilter.Name = "labelBasicDrawFilter";
            this.labelBasicDrawFilter.Resize += new System.EventHandler(this.labelBasicDrawFilter_Resize);
            // 
            // lblBasicDrawFilter
            // 
            resources.ApplyResources(this.lblBasicDrawFilter, "lblBasicDrawFilter");
            this.lblBasicDrawFilter.BackColor = System.Drawing.Color.Transparent;
            this.lblBasicDrawFilter.Name = "lblBasicDrawFilter";
            // 
            // ultraTabPageControl4
            // 
            resources.ApplyResources(this.ultraTabPageControl4, "ultraTabPageControl4");
            this.ultraTabPageControl4.Controls.Add(this.pnlBasicCreationFilterSettings);
            this.ultraTabPageControl4.Controls.Add(this.pnlBasicCreationFilterControl);
            this.ultraTabPageControl4.Controls.Add(this.lblBasicCreationFilter);
            this.ultraTabPageControl4.Name = "ultraTabPageControl4";
            // 
            // pnlBasicCreationFilterSettings
            // 
            resources.ApplyResources(this.pnlBasicCreationFilterSettings, "pnlBasicCreationFilterSettings");
            this.pnlBasicCreationFilterSettings.BackColor = System.Drawing.Color.Transparent;
            this.pnlBasicCreationFilterSettings.Controls.Add(this.chkBasicCreationFilterUseFilter);
            this.pnlBasicCreationFilterSettings.Name = "pnlBasicCreationFilterSettings";
            // 
            // chkBasicCreationFilterUseFilter
            // 
            resources.ApplyResources(this.chkBasicCreationFilterUseFilter, "chkBasicCreationFilterUseFilter");
            this.chkBasicCreationFilterUseFilter.Checked = true;
            this.chkBasicCreationFilterUseFilter.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkBasicCreationFilterUseFilter.Name = "chkBasicCreationFilterUseFilter";
            this.chkBasicCreationFilterUseFilter.CheckedChanged += new System.EventHandler(this.chkBasicCreationFilterUseFilter_CheckedChanged);
            // 
            // pnlBasicCreationFilterControl
            // 
            resources.ApplyResources(this.pnlBasicCreationFilterControl, "pnlBasicCreationFilterControl");
            this.pnlBasicCreationFilterControl.BackColor = System.Drawing.SystemColors.ControlDark;
            this.pnlBasicCreationFilterControl.Controls.Add(this.labelBasicCreationFilter);
            this.pnlBasicCreationFilterControl.Name = "pnlBasicCreationFilterControl";
            // 
            // labelBasicCreationFilter
            // 
            resources.ApplyResources(this.labelBasicCreationFilter, "labelBasicCreationFilter");
            appearance6.BackColor = System.Drawing.Color.Gainsboro;
            appearance6.BackColor2 = System.Drawing.Color.Silver;
            appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            resources.ApplyResources(appearance6, "appearance6");
            this.labelBasicCreationFilter.Appearance = appearance6;
            this.labelBasicCreationFilter.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Inset;
            this.labelBasicCreationFilter.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft;
            this.labelBasicCreationFilter.Name = "labelBasicCreationFilter";
            // 
            // lblBasicCreationFilter
            // 
            resources.ApplyResources(this.lblBasicCreationFilter, "lblBasicCreationFilter");
            this.lblBasicCreationFilter.BackColor = System.Drawing.Color.Transparent;
            this.lblBasicCreationFilter.Name = "lblBasicCreationFilter";
            // 
            // ultraTabPageControl1
            // 
            resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
            this.ultraTabPageControl1.Controls.Add(this.tabControlDrawFilters);
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";
            // 
            // tabControlDrawFilters
            // 
            resources.ApplyResources(this.tabControlDrawFilters, "tabControlDrawFilters");
            this.tabControlDrawFilters.Controls.Add(this.ultraTabSharedControlsPage2);
            this.tabControlDrawFilters.Controls.Add(this.ultraTabPageControl3);
            this.tabControlDrawFilters.Name = "tabControlDrawFilters";
            this.tabControlDrawFilters.SharedControlsPage = this.ultraTabSharedControlsPage2;
            this.tabControlDrawFilters.ShowTabListButton = Infragistics.Win.DefaultableBoolean.False;
            this.tabControlDrawFilters.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop;
            ultraTab1.Key = "basicDrawFilter";
            ultraTab1.TabPage = this.ultraTabPageControl3;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            this.tabControlDrawFilters.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1});
            this.tabControlDrawFilters.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003;
            this.tabControlDrawFilters.ActiveTabChanged += new Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventHandler(this.OnActiveSampleTabChanged);
            // 
            // ultraTabSharedControlsPage2
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2");
            this.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2";
            // 
            // ultraTabPageControl2
            // 
            resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
            this.ultraTabPageControl2.Controls.Add(this.tabControlCreationFilters);
            this.ultraTabPageControl2.Name = "ultraTabPageControl2";
            // 
            // tabControlCreationFilters
            // 
            resources.ApplyResources(this.tabControlCreationFilters, "tabControlCreationFilters");
            this.tabControlCreationFilters.Controls.Add(this.ultraTabSharedControlsPage3);
            this.tabControlCreationFilters.Controls.Add(this.ultraTabPageControl4);
            this.tabControlCreationFilters.Name = "tabControlCreationFilters";
            this.tabControlCreationFilters.SharedControlsPage = this.ultraTabSharedControlsPage3;
            this.tabControlCreationFilters.ShowTabListButton = Infragistics.Win.DefaultableBoolean.False;
            this.tabControlCreationFilters.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop;
            ultraTab2.Key = "basicCreationFilter";
            ultraTab2.TabPage = this.ultraTabPageControl4;
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            this.tabControlCreationFilters.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab2});
            this.tabControlCreationFilters.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003;
            this.tabControlCreationFilters.ActiveTabChanged += new Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventHandler(this.OnActiveSampleTabChanged);
            // 
            // ultraTabSharedControlsPage3
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage3, "ultraTabSharedControlsPage3");
            this.ultraTabSharedControlsPage3.Name = "ultraTabSharedControlsPage3";
            // 
            // pnlMain
            // 
            resources.ApplyResources(this.pnlMain, "pnlMain");
            this.pnlMain.Controls.Add(this.tabControlMain);
            this.pnlMain.Name = "pnlMain";
            // 
            // tabControlMain
            // 
            resources.ApplyResources(this.tabControlMain, "tabControlMain");
            this.tabControlMain.Controls.Add(this.ultraTabSharedControlsPage1);
            this.tabControlMain.Controls.Add(this.ultraTabPageControl1);
            this.tabControlMain.Controls.Add(this.ultraTabPageControl2);
            this.tabControlMain.Name = "tabControlMain";
            this.tabControlMain.SharedControlsPage = this.ultraTabSharedControlsPage1;
            ultraTab3.Key = "drawfilters";
            ultraTab3.TabPage = this.ultraTabPageControl1;
            resources.ApplyResources(ultraTab3, "ultraTab3");
            ultraTab3.ForceApplyResources = "";
            ultraTab4.Key = "creationfilters";
            ultraTab4.TabPage = this.ultraTabPageControl2;
            resources.ApplyResources(ultraTab4, "ultraTab4");
            ultraTab4.ForceApplyResources = "";
            this.tabControlMain.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab3,
            ultraTab4});
            this.tabControlMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003;
            this.tabControlMain.ActiveTabChanged += new Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventHandler(this.tabControlMain_ActiveTabChanged);
            // 
            // ultraTabSharedControlsPage1
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // frmFilters
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.pnlMain);
            this.Name = "frmFilters";
            this.Load += new System.EventHandler(this.frmFilters_Load);
            this.ultraTabPageControl3.ResumeLayout(false);
            this.pnlBasicDrawFilterSettings.ResumeLayout(false);
            this.pnlBasicDrawFilterSettings.PerformLayout();
            this.trackBarBasicDrawFilterSpeed.EndInit();
            this.pnlBasicDrawFilterControl.ResumeLayout(false);
            this.pnlBasicDrawFilterControl.PerformLayout();
            this.ultraTabPageControl4.ResumeLayout(false);
            this.pnlBasicCreationFilterSettings.ResumeLayout(false);
            this.pnlBasicCreationFilterControl.ResumeLayout(false);
            this.ultraTabPageControl1.ResumeLayout(false);
            this.tabControlDrawFilters.EndInit();
            this.tabControlDrawFilters.ResumeLayout(false);
            this.ultraTabPageControl2.ResumeLayout(false);
            this.tabControlCreationFilters.EndInit();
            this.tabControlCreationFilters.ResumeLayout(false);
            this.pnlMain.ResumeLayout(false);
            this.tabControlMain.EndInit();
            this.tabControlMain.ResumeLayout(false);
            this.ResumeLayout(false);

        }


        /// <summary>
        /// Windows Forms needs a single-threaded apartment. The style library is loaded before the
        /// form is created, so the form starts with that style in place.
        /// </summary>
        [STAThread]
        static void Main() 
        {
            // manually show the theme   

            Infragistics.StyleLibrary.GetStyleLibrary SL1 = new
            GetStyleLibrary();
            StyleManager.Load
                (SL1.GetIsl());
            Application.Run(new frmFilters());
        }
        /// <summary>
        /// Any tab key other than "drawfilters" is treated as the creation filters page, and the
        /// arrow follows whichever inner tab is selected on that page.
        /// </summary>
        private void tabControlMain_ActiveTabChanged(object sender, ActiveTabChangedEventArgs e)
        {
            // update the arrow being shown
            //
            if (e.Tab.Key == "drawfilters")
                this.ShowArrowForTab(this.tabControlDrawFilters.SelectedTab);
            else
                this.ShowArrowForTab(this.tabControlCreationFilters.SelectedTab);
        }

        /// <summary>
        /// Shared by both inner tab controls.
        /// </summary>
        private void OnActiveSampleTabChanged(object sender, ActiveTabChangedEventArgs e)
        {
            ShowArrowForTab(e.Tab);
        }

        /// <summary>
        /// Shows ands arrow over the specified control which point to the arrowTip point.
        /// </summary>
        private void ShowArrow(Point arrowTip, Control ctrlContainingItem, Infragistics.Samples.Utilities.ArrowOrientation orientation, Color arrowColor)
        {
            // Point.Empty is (0,0), so a tip exactly at the control's origin also counts as no
            // arrow. In each of these guards nothing is stored and nothing is queued.
            if (arrowTip.IsEmpty)
                return;

            if (null == ctrlContainingItem)
                return;

            if (arrowColor.IsEmpty)
                return;

            this.ptArrow = arrowTip;
            this.orientation = orientation;
            this.arrowColor = arrowColor;
            this.ctrlContainingItemToPointAt = ctrlContainingItem;

            // The callback is posted to the control's message queue, so it runs after this handler
            // returns and reads the fields rather than these arguments.
            this.ctrlContainingItemToPointAt.BeginInvoke(new EventHandler(this.OnShowArrow));
        }
        private void ShowArrowForTab(UltraTab tab)
        {
            if (null == tab)
                return;

            // Clearing the point also cancels any OnShowArrow still pending from an earlier call,
            // because that check reads the field when it runs.
            this.ptArrow = Point.Empty;

            switch (tab.Key)
            {
                // The draw filter tab gets no arrow on a tab change; its arrow comes only from the
                // scroll-direction checkbox.
                case "basicDrawFilter":
                    return;

                case "basicCreationFilter":
                    this.SetArrowTipPointOnCheckBox(this.chkBasicCreationFilterUseFilter);
                    this.ctrlContainingItemToPointAt = this.pnlBasicCreationFilterSettings;
                    this.arrowColor = Color.Red;
                    this.orientation = Infragistics.Samples.Utilities.ArrowOrientation.Left;
                    break;

                default:
                    return;
            }

            tab.TabControl.BeginInvoke(new EventHandler(this.OnShowArrow));
        }
        /// <summary>
        /// Aims at the checkbox's right edge, vertically centred, in its parent's coordinates.
        /// Example: Location (10,20), Width 100, Height 24 gives (110,32).
        /// </summary>
        private void SetArrowTipPointOnCheckBox(CheckBox chk)
        {
            this.ptArrow = chk.Location;
            this.ptArrow.Offset(chk.Width, chk.Height / 2);
        }

        private void OnShowArrow(object sender, EventArgs e)
        {
            // Checked again because the fields may have changed between queueing and running.
            if (false == this.ptArrow.IsEmpty && false == this.arrowColor.IsEmpty && null != this.ctrlContainingItemToPointAt)
            {
                // The point is relative to the containing control, but the cue form needs screen
                // coordinates. The converted value is kept in a local, so ptArrow stays relative.
                Point ptScreen = this.ctrlContainingItemToPointAt.PointToScreen(this.ptArrow);

                this.visualCue = new Infragistics.Samples.Utilities.VisualCueForm(this.orientation, ptScreen, this.arrowColor, 1500);
                this.visualCue.Show();
            }
        }

        private void InitLabels()
        {
            this.lblBasicDrawFilter.Text = Strings.DrawFilterLabel;
            this.lblBasicCreationFilter.Text = Strings.CreationFilterLabel;
        }

        /// <summary>
        /// The draw filter is set up while formIsLoaded is still false, so the text box receives
        /// the label's initial text. The flag is set last.
        /// </summary>
        private void frmFilters_Load(object sender, System.EventArgs e)
        {
            this.InitBasicDrawFilterLabel();
            this.InitBasicCreationFilterLabel();
            this.InitLabels();

            this.formIsLoaded = true;
        }

        /// <summary>
        /// When checked, a new filter is built, configured, attached and started. When unchecked,
        /// the attached filter is stopped and detached. Only the first call, during Load, copies
        /// the label text into the text box.
        /// </summary>
        private void InitBasicDrawFilterLabel()
        {
            if (false == this.formIsLoaded)
                this.txtBasicDrawFilterLabelText.Text = this.labelBasicDrawFilter.Text;

            if (this.chkBasicDrawFilterUseFilter.Checked)
            {
                Infragistics.Samples.DrawFilters.ScrollingMarqueeLabelDrawFilter filter =
                    new Infragistics.Samples.DrawFilters.ScrollingMarqueeLabelDrawFilter(this.labelBasicDrawFilter);

                filter.ScrollLeft = this.chkBasicDrawFilterScrollLeft.Checked;
                filter.PauseTime = this.CalculatePauseTimeForScrollingMarquee();

                this.labelBasicDrawFilter.DrawFilter = filter;
                // Scrolling starts only after the filter is attached to the label.
                filter.StartScrolling();
            }
            else
            {
                Infragistics.Samples.DrawFilters.ScrollingMarqueeLabelDrawFilter filter =
                        this.labelBasicDrawFilter.DrawFilter as Infragistics.Samples.DrawFilters.ScrollingMarqueeLabelDrawFilter;

                filter.StopScrolling();
                this.labelBasicDrawFilter.DrawFilter = null;
            }
        }

        private void chkBasicDrawFilterUseFilter_CheckedChanged(object sender, System.EventArgs e)
        {
            this.InitBasicDrawFilterLabel();
        }

        /// <summary>
        /// Acts only while a marquee filter is attached. The arrow sits 50 pixels beyond the label
        /// edge that text scrolls toward, vertically centred, in the coordinates of the label's
        /// parent panel. Example: Left 100, Top 10, Height 30 with scroll-left gives (50,25)
        /// pointing Left.
        /// </summary>
        private void chkBasicDrawFilterScrollLeft_CheckedChanged(object sender, System.EventArgs e)
        {
            Infragistics.Samples.DrawFilters.ScrollingMarqueeLabelDrawFilter filter =
                this.labelBasicDrawFilter.DrawFilter as Infragistics.Samples.DrawFilters.ScrollingMarqueeLabelDrawFilter;

            if (null != filter)
            {
                bool scrollLeft = this.chkBasicDrawFilterScrollLeft.Checked;
                filter.ScrollLeft = scrollLeft;

                Point ptArrow;
                Infragistics.Samples.Utilities.ArrowOrientation orientation;

                if (scrollLeft)
                {
                    ptArrow = new Point(this.labelBasicDrawFilter.Left - 50, this.labelBasicDrawFilter.Top + this.labelBasicDrawFilter.Height / 2);
                    orientation = Infragistics.Samples.Utilities.ArrowOrientation.Left;
                }
                else
                {
                    ptArrow = new Point(this.labelBasicDrawFilter.Right + 50, this.labelBasicDrawFilter.Top + this.labelBasicDrawFilter.Height / 2);
                    orientation = Infragistics.Samples.Utilities.ArrowOrientation.Right;
                }

                this.ShowArrow(ptArrow, this.pnlBasicDrawFilterControl, orientation, Color.Yellow);
            }
        }

        /// <summary>
        /// The image is looked for in the parent of the startup folder. If it is missing, a message
        /// is shown and the checkbox stays checked. Unchecking disposes the loaded bitmap before
        /// clearing the reference.
        /// </summary>
        private void chkBasicDrawFilterShowImage_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.chkBasicDrawFilterShowImage.Checked)
            {
                string path = Application.StartupPath + "/../money.bmp";

                if (System.IO.File.Exists(path))
                    labelBasicDrawFilter.Appearance.Image = Image.FromFile(path);
                else
                    MessageBox.Show("The image file 'money.bmp' could not be found.");
            }
            else
            {
                if (null != this.labelBasicDrawFilter.Appearance.Image)
                    ((System.Drawing.Bitmap)(this.labelBasicDrawFilter.Appearance.Image)).Dispose();

                labelBasicDrawFilter.Appearance.Image = null;
            }
        }

        /// <summary>
        /// When on, the label uses the HotTrackAppearance set in InitializeComponent.
        /// </summary>
        private void chkBasicDrawFilterHotTracking_CheckedChanged(object sender, System.EventArgs e)
        {
            this.labelBasicDrawFilter.UseHotTracking = this.chkBasicDrawFilterHotTracking.Checked ? DefaultableBoolean.True : DefaultableBoolean.False;
        }

        /// <summary>
        /// Typing in the text box changes nothing until this click.
        /// </summary>
        private void btnBasicDrawFilterApply_Click(object sender, System.EventArgs e)
        {
            this.labelBasicDrawFilter.Text = txtBasicDrawFilterLabelText.Text;
        }

        private void trackBarBasicDrawFilterSpeed_ValueChanged(object sender, System.EventArgs e)
        {
            Infragistics.Samples.DrawFilters.ScrollingMarqueeLabelDrawFilter filter =
                this.labelBasicDrawFilter.DrawFilter as Infragistics.Samples.DrawFilters.ScrollingMarqueeLabelDrawFilter;

            // Updates the pause on the running filter without restarting it.
            if (null != filter)
                filter.PauseTime = this.CalculatePauseTimeForScrollingMarquee();
        }

        /// <summary>
        /// Centres the label horizontally in its panel using integer division. Example: panel 400
        /// and label 150 give 200 - 75 = 125.
        /// </summary>
        private void labelBasicDrawFilter_Resize(object sender, System.EventArgs e)
        {
            int panelWidth = this.pnlBasicDrawFilterControl.Width;
            int labelWidth = this.labelBasicDrawFilter.Width;

            this.labelBasicDrawFilter.Left = panelWidth / 2 - labelWidth / 2;
        }

        /// <summary>
        /// Maps the trackbar value to a pause: 4 gives 300, 6 gives 200 and 8 gives 100, so a
        /// higher value means a shorter pause. Math.Abs keeps the result positive for values above
        /// 10.
        /// </summary>
        private int CalculatePauseTimeForScrollingMarquee()
        {
            return
                Math.Abs(this.trackBarBasicDrawFilterSpeed.Value * 100 - 1000) / 2;
        }
    

        /// <summary>
        /// A new filter with its own click subscription is created each time the box is checked.
        /// Unchecking removes the filter, and the label text changes to match the state.
        /// </summary>
        private void InitBasicCreationFilterLabel()
        {
            if (this.chkBasicCreationFilterUseFilter.Checked)
            {
                Infragistics.Samples.CreationFilters.EmbeddedButtonCreationFilter filter =
                    new Infragistics.Samples.CreationFilters.EmbeddedButtonCreationFilter();

                filter.EmbeddedButtonClicked += new Infragistics.Win.UIElementEventHandler(this.filter_EmbeddedButtonClicked);
                labelBasicCreationFilter.CreationFilter = filter;
                this.labelBasicCreationFilter.Text = Strings.ButtonEmbedded;
            }
            else
            {
                labelBasicCreationFilter.CreationFilter = null;
                this.labelBasicCreationFilter.Text = Strings.UltraLabel;
            }
        }

        private void chkBasicCreationFilterUseFilter_CheckedChanged(object sender, System.EventArgs e)
        {
            this.InitBasicCreationFilterLabel();
            // The label's child UI elements are marked dirty so they are rebuilt with or without
            // the embedded button.
            this.labelBasicCreationFilter.MainUIElement.DirtyChildElements(true);
        }

        /// <summary>
        /// Shows a message on each click of the embedded button.
        /// </summary>
        private void filter_EmbeddedButtonClicked(object sender, UIElementEventArgs e)
        {
            MessageBox.Show(Strings.ButtonClicked);
        }
    }
}

/*
 * A Windows Forms demo that lets the user edit tooltip contents, appearance and behavior through
 * editor controls and applies each edit immediately to ultraToolTipManager1, which owns the
 * tooltips on lblToolTip and lblToolTip2. A second manager, ultraToolTipManager2, carries only the
 * help tooltips attached to the editors themselves. On Load the combos are filled from enums and
 * the color pickers are cleared. After that, each ValueChanged or ColorChanged handler pushes one
 * value into the manager, its appearances, a single tooltip info or the shared Office 2007 color
 * table. Some handlers also enable or disable a dependent editor. lblToolTip2's tooltip is
 * disabled and appears only when the label is clicked, and a custom image reaches the manager
 * through the file dialog's FileOk handler.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Text;
using System.Windows.Forms;

using Infragistics.Win;
using Infragistics.Win.UltraWinToolTip;
using Infragistics.Win.UltraWinEditors;


namespace UltraToolTipManager_Basic_Features
{
    /// <summary>
    /// Form whose controls both edit the demo tooltips and, through their own help tooltips,
    /// explain each setting.
    /// </summary>
    public class frmUltraToolTipsBasicFeatures : System.Windows.Forms.Form
    {
        private Infragistics.Win.Misc.UltraGroupBox grpToolTipContents;
        /// <summary>
        /// The manager whose settings every handler below changes; its Appearance and title
        /// settings are shared by the tooltips of both demo labels.
        /// </summary>
        private Infragistics.Win.UltraWinToolTip.UltraToolTipManager ultraToolTipManager1;
        private Infragistics.Win.Misc.UltraGroupBox grpToolTipAppearance;
        private Infragistics.Win.Misc.UltraLabel lblToolTipBorderColor;
        private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpToolTipBorderColor;
        private Infragistics.Win.Misc.UltraLabel lblToolTip;
        private Infragistics.Win.Misc.UltraLabel lblText;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor txtText;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor txtTitle;
        private Infragistics.Win.Misc.UltraLabel lblTitle;
        private Infragistics.Win.Misc.UltraLabel lblImage;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cboImage;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor txtCustomImage;
        private Infragistics.Win.Misc.UltraLabel lbCustomImage;
        private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpForeColor;
        private Infragistics.Win.Misc.UltraLabel lblForeColor;
        private Infragistics.Win.Misc.UltraLabel lblBackColor;
        private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpBackColor;
        private Infragistics.Win.Misc.UltraLabel lblBackColor2;
        private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpBackColor2;
        private Infragistics.Win.Misc.UltraLabel lblGradientStyle;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cboGradientStyle;
        private Infragistics.Win.Misc.UltraLabel lblHatchStyle;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cboHatchStyle;
        private Infragistics.Win.Misc.UltraGroupBox grpTooltipBehavior;
        private Infragistics.Win.Misc.UltraLabel lblInitialDelay;
        private Infragistics.Win.UltraWinEditors.UltraNumericEditor uneInitialDelay;
        private Infragistics.Win.UltraWinEditors.UltraNumericEditor uneAutoPopDelay;
        private Infragistics.Win.Misc.UltraLabel lblAutoPopDelay;
        private Infragistics.Win.Misc.UltraLabel lblTitleForeColor;
        private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpTitleForeColor;
        private Infragistics.Win.Misc.UltraLabel lblToolTip2;
        /// <summary>
        /// Holds only the explanatory tooltips on the editors, with its own 20000 ms AutoPopDelay
        /// and Info image, so the demo edits never change it.
        /// </summary>
        private Infragistics.Win.UltraWinToolTip.UltraToolTipManager ultraToolTipManager2;
        private System.Windows.Forms.OpenFileDialog openFileDialog1;
        internal Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor fteFormattedToolTipText;
        internal Infragistics.Win.Misc.UltraLabel lblToolTipTextFormatted;
        internal Infragistics.Win.Misc.UltraLabel lblDisplayStyle;
        internal Infragistics.Win.UltraWinEditors.UltraComboEditor cboDisplayStyle;
        internal Infragistics.Win.Misc.UltraLabel lblOffice2007ColorScheme;
        internal Infragistics.Win.UltraWinEditors.UltraComboEditor cboOffice2007ColorScheme;
        internal Infragistics.Win.Misc.UltraLabel lblToolTipTextStyle;
        internal Infragistics.Win.UltraWinEditors.UltraComboEditor cboToolTipTextStyle;
        /// <summary>
        /// Container both tooltip managers are created with, so disposing it releases them.
        /// </summary>
        private System.ComponentModel.IContainer components;

        public frmUltraToolTipsBasicFeatures()
        {
            //
            // Required for Windows Form Designer support
            //
            this.InitializeComponent();

        }

        /// <summary>
        /// Only managed resources in components are released, and only when called from Dispose
        /// rather than from a finalizer.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        

        #region Windows Form Designer generated code

        /// <summary>
        /// Designer-generated; most text, layout and tooltip titles come from the resource file
        /// through ApplyResources, so resource keys must keep matching control names. The two
        /// numeric editors get their Value before ValueChanged is attached, so these assignments do
        /// not run their handlers.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmUltraToolTipsBasicFeatures));
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo1 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This is the formatted tooltip text. It will take precedence over the ToolTip Text unless TextStyle is set to Raw.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo2 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This is the tooltip title. The title appears above the text and will be in bold by default. The phrase \"What does this do?\" above is the title of this tooltip.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo3 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This determines the image that will be displayed in the tooltip title. You can choose a predefined image, or choose custom and choose any image file you like.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinEditors.EditorButton editorButton1 = new Infragistics.Win.UltraWinEditors.EditorButton();
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo4 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("If the ToolTipImage property is set to Custom (or Default) you can click the ellipsis button and choose a file to display in the tooltip title.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo5 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This is the text of the tooltip.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo6 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This text will appear in the tooltip.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo7 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", ToolTipImage.Default, null, DefaultableBoolean.False);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo8 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo(resources.GetString("cboHatchStyle.UltraToolTip"), Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo9 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Choosing a Gradient Style will make the tooltip background display with a gradient. Be sure to set both BackColor and BackColor2 for this to work.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo10 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This is a second BackColor for the tooltip. It will be used only if either GradientStyle or HatchStyle are set.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo11 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Choose a BackColor for the tooltip.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo12 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Determines the color of the tooltip border.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo13 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Choose the color of the tooltip text. The title will use the same color, unless you choose a color from the \"Title ForeColor\" box below.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo14 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This determines the color of the title text. By default, the title text will be the same as the ForeColor above. But you can make it a different color.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo15 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", ToolTipImage.Default, null, DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo16 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("This determines the display style of the tooltip.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo17 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("AutoPopDelay determines how much time (in milliseconds) before the tooltip automatically times out and disappears.", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo18 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo(resources.GetString("uneInitialDelay.UltraToolTip"), Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            this.grpToolTipContents = new Infragistics.Win.Misc.UltraGroupBox();
            this.fteFormattedToolTipText = new Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor();
            this.lblToolTipTextFormatted = new Infragistics.Win.Misc.UltraLabel();
            this.lblImage = new Infragistics.Win.Misc.UltraLabel();
            this.txtTitle = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.lbCustomImage = new Infragistics.Win.Misc.UltraLabel();
            this.lblText = new Infragistics.Win.Misc.UltraLabel();
            this.cboImage = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.txtCustomImage = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.lblTitle = new Infragistics.Win.Misc.UltraLabel();
            this.txtText = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.lblToolTip = new Infragistics.Win.Misc.UltraLabel();
            this.ultraToolTipManager1 = new Infragistics.Win.UltraWinToolTip.UltraToolTipManager(this.components);
            this.lblToolTip2 = new Infragistics.Win.Misc.UltraLabel();
            this.grpToolTipAppearance = new Infragistics.Win.Misc.UltraGroupBox();
            this.lblHatchStyle = new Infragistics.Win.Misc.UltraLabel();
            this.cboHatchStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblGradientStyle = new Infragistics.Win.Misc.UltraLabel();
            this.cboGradientStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblBackColor2 = new Infragistics.Win.Misc.UltraLabel();
            this.ucpBackColor2 = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
            this.lblBackColor = new Infragistics.Win.Misc.UltraLabel();
            this.ucpBackColor = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
            this.lblToolTipBorderColor = new Infragistics.Win.Misc.UltraLabel();
            this.ucpToolTipBorderColor = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
            this.lblForeColor = new Infragistics.Win.Misc.UltraLabel();
            this.ucpForeColor = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
            this.ucpTitleForeColor = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
            this.lblTitleForeColor = new Infragistics.Win.Misc.UltraLabel();
            this.grpTooltipBehavior = new Infragistics.Win.Misc.UltraGroupBox();
            this.lblToolTipTextStyle = new Infragistics.Win.Misc.UltraLabel();
            this.cboToolTipTextStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblOffice2007ColorScheme = new Infragistics.Win.Misc.UltraLabel();
            this.cboOffice2007ColorScheme = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblDisplayStyle = new Infragistics.Win.Misc.UltraLabel();
            this.cboDisplayStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.uneAutoPopDelay = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            this.lblAutoPopDelay = new Infragistics.Win.Misc.UltraLabel();
            this.uneInitialDelay = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            this.lblInitialDelay = new Infragistics.Win.Misc.UltraLabel();
            this.ultraToolTipManager2 = new Infragistics.Win.UltraWinToolTip.UltraToolTipManager(this.components);
            this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
            ((System.ComponentModel.ISupportInitialize)(this.grpToolTipContents)).BeginInit();
            this.grpToolTipContents.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtTitle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboImage)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtCustomImage)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtText)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grpToolTipAppearance)).BeginInit();
            this.grpToolTipAppearance.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboHatchStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboGradientStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpBackColor2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpBackColor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpToolTipBorderColor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpForeColor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpTitleForeColor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grpTooltipBehavior)).BeginInit();
            this.grpTooltipBehavior.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboToolTipTextStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboOffice2007ColorScheme)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboDisplayStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.uneAutoPopDelay)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.uneInitialDelay)).BeginInit();
            this.SuspendLayout();
            // 
            // grpToolTipContents
            // 
            this.grpToolTipContents.Controls.Add(this.fteFormattedToolTipText);
            this.grpToolTipContents.Controls.Add(this.lblToolTipTextFormatted);
            this.grpToolTipContents.Controls.Add(this.lblImage);
            this.grpToolTipContents.Controls.Add(this.txtTitle);
            this.grpToolTipContents.Controls.Add(this.lbCustomImage);
            this.grpToolTipContents.Controls.Add(this.lblText);
            this.grpToolTipContents.Controls.Add(this.cboImage);
            this.grpToolTipContents.Controls.Add(this.txtCustomImage);
            this.grpToolTipContents.Controls.Add(this.lblTitle);
            this.grpToolTipContents.Controls.Add(this.txtText);
            resources.ApplyResources(this.grpToolTipContents, "grpToolTipContents");
            this.grpToolTipContents.Name = "grpToolTipContents";
            // 
            // fteFormattedToolTipText
            // 
            resources.ApplyResources(this.fteFormattedToolTipText, "fteFormattedToolTipText");
            this.fteFormattedToolTipText.Name = "fteFormattedToolTipText";
            resources.ApplyResources(ultraToolTipInfo1, "ultraToolTipInfo14");
            this.ultraToolTipManager2.SetUltraToolTip(this.fteFormattedToolTipText, ultraToolTipInfo1);
            this.fteFormattedToolTipText.ValueChanged += new System.EventHandler(this.fteFormattedToolTipText_ValueChanged);
            // 
            // lblToolTipTextFormatted
            // 
            resources.ApplyResources(this.lblToolTipTextFormatted, "lblToolTipTextFormatted");
            this.lblToolTipTextFormatted.Name = "lblToolTipTextFormatted";
            // 
            // lblImage
            // 
            resources.ApplyResources(this.lblImage, "lblImage");
            this.lblImage.Name = "lblImage";
            // 
            // txtTitle
            // 
            resources.ApplyResources(this.txtTitle, "txtTitle");
            this.txtTitle.Name = "txtTitle";
            resources.ApplyResources(ultraToolTipInfo2, "ultraToolTipInfo15");
            this.ultraToolTipManager2.SetUltraToolTip(this.txtTitle, ultraToolTipInfo2);
            this.txtTitle.ValueChanged += new System.EventHandler(this.txtTitle_ValueChanged);
            // 
            // lbCustomImage
            // 
            resources.ApplyResources(this.lbCustomImage, "lbCustomImage");
            this.lbCustomImage.Name = "lbCustomImage";
            // 
            // lblText
            // 
            resources.ApplyResources(this.lblText, "lblText");
            this.lblText.Name = "lblText";
            // 
            // cboImage
            // 
            resources.ApplyResources(this.cboImage, "cboImage");
            this.cboImage.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cboImage.Name = "cboImage";
            resources.ApplyResources(ultraToolTipInfo3, "ultraToolTipInfo16");
            this.ultraToolTipManager2.SetUltraToolTip(this.cboImage, ultraToolTipInfo3);
            this.cboImage.ValueChanged += new System.EventHandler(this.cboImage_ValueChanged);
            // 
            // txtCustomImage
            // 
            resources.ApplyResources(this.txtCustomImage, "txtCustomImage");
            resources.ApplyResources(editorButton1, "editorButton1");
            this.txtCustomImage.ButtonsRight.Add(editorButton1);
            this.txtCustomImage.Name = "txtCustomImage";
            this.txtCustomImage.ReadOnly = true;
            resources.ApplyResources(ultraToolTipInfo4, "ultraToolTipInfo17");
            this.ultraToolTipManager2.SetUltraToolTip(this.txtCustomImage, ultraToolTipInfo4);
            this.txtCustomImage.EditorButtonClick += new Infragistics.Win.UltraWinEditors.EditorButtonEventHandler(this.txtCustomImage_EditorButtonClick);
            // 
            // lblTitle
            // 
            resources.ApplyResources(this.lblTitle, "lblTitle");
            this.lblTitle.Name = "lblTitle";
            // 
            // txtText
            // 
            resources.ApplyResources(this.txtText, "txtText");
            this.txtText.Name = "txtText";
            resources.ApplyResources(ultraToolTipInfo5, "ultraToolTipInfo18");
            this.ultraToolTipManager2.SetUltraToolTip(this.txtText, ultraToolTipInfo5);
            this.txtText.ValueChanged += new System.EventHandler(this.txtText_ValueChanged);
            // 
            // lblToolTip
            // 
            resources.ApplyResources(this.lblToolTip, "lblToolTip");
            resources.ApplyResources(appearance2, "appearance2");
            this.lblToolTip.Appearance = appearance2;
            this.lblToolTip.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.lblToolTip.Name = "lblToolTip";
            resources.ApplyResources(ultraToolTipInfo6, "ultraToolTipInfo13");
            this.ultraToolTipManager1.SetUltraToolTip(this.lblToolTip, ultraToolTipInfo6);
            this.ultraToolTipManager1.ContainingControl = this;
            // 
            // lblToolTip2
            // 
            resources.ApplyResources(this.lblToolTip2, "lblToolTip2");
            resources.ApplyResources(appearance1, "appearance1");
            this.lblToolTip2.Appearance = appearance1;
            this.lblToolTip2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.lblToolTip2.Name = "lblToolTip2";
            ultraToolTipInfo7.Enabled = Infragistics.Win.DefaultableBoolean.False;
            this.ultraToolTipManager1.SetUltraToolTip(this.lblToolTip2, ultraToolTipInfo7);
            this.lblToolTip2.Click += new System.EventHandler(this.lblToolTip2_Click);
            // 
            // grpToolTipAppearance
            // 
            this.grpToolTipAppearance.Controls.Add(this.lblHatchStyle);
            this.grpToolTipAppearance.Controls.Add(this.cboHatchStyle);
            this.grpToolTipAppearance.Controls.Add(this.lblGradientStyle);
            this.grpToolTipAppearance.Controls.Add(this.cboGradientStyle);
            this.grpToolTipAppearance.Controls.Add(this.lblBackColor2);
            this.grpToolTipAppearance.Controls.Add(this.ucpBackColor2);
            this.grpToolTipAppearance.Controls.Add(this.lblBackColor);
            this.grpToolTipAppearance.Controls.Add(this.ucpBackColor);
            this.grpToolTipAppearance.Controls.Add(this.lblToolTipBorderColor);
            this.grpToolTipAppearance.Controls.Add(this.ucpToolTipBorderColor);
            this.grpToolTipAppearance.Controls.Add(this.lblForeColor);
            this.grpToolTipAppearance.Controls.Add(this.ucpForeColor);
            this.grpToolTipAppearance.Controls.Add(this.ucpTitleForeColor);
            this.grpToolTipAppearance.Controls.Add(this.lblTitleForeColor);
            resources.ApplyResources(this.grpToolTipAppearance, "grpToolTipAppearance");
            this.grpToolTipAppearance.Name = "grpToolTipAppearance";
            // 
            // lblHatchStyle
            // 
            resources.ApplyResources(this.lblHatchStyle, "lblHatchStyle");
            this.lblHatchStyle.Name = "lblHatchStyle";
            // 
            // cboHatchStyle
            // 
            resources.ApplyResources(this.cboHatchStyle, "cboHatchStyle");
            this.cboHatchStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cboHatchStyle.Name = "cboHatchStyle";
            resources.ApplyResources(ultraToolTipInfo8, "ultraToolTipInfo6");
            this.ultraToolTipManager2.SetUltraToolTip(this.cboHatchStyle, ultraToolTipInfo8);
            this.cboHatchStyle.ValueChanged += new System.EventHandler(this.cboHatchStyle_ValueChanged);
            // 
            // lblGradientStyle
            // 
            resources.ApplyResources(this.lblGradientStyle, "lblGradientStyle");
            this.lblGradientStyle.Name = "lblGradientStyle";
            // 
            // cboGradientStyle
            // 
            resources.ApplyResources(this.cboGradientStyle, "cboGradientStyle");
            this.cboGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cboGradientStyle.Name = "cboGradientStyle";
            resources.ApplyResources(ultraToolTipInfo9, "ultraToolTipInfo7");
            this.ultraToolTipManager2.SetUltraToolTip(this.cboGradientStyle, ultraToolTipInfo9);
            this.cboGradientStyle.ValueChanged += new System.EventHandler(this.cboGradientStyle_ValueChanged);
            // 
            // lblBackColor2
            // 
            resources.ApplyResources(this.lblBackColor2, "lblBackColor2");
            this.lblBackColor2.Name = "lblBackColor2";
            // 
            // ucpBackColor2
            // 
            resources.ApplyResources(this.ucpBackColor2, "ucpBackColor2");
            this.ucpBackColor2.DefaultColor = System.Drawing.Color.Transparent;
            this.ucpBackColor2.Name = "ucpBackColor2";
            resources.ApplyResources(ultraToolTipInfo10, "ultraToolTipInfo8");
            this.ultraToolTipManager2.SetUltraToolTip(this.ucpBackColor2, ultraToolTipInfo10);
            this.ucpBackColor2.ColorChanged += new System.EventHandler(this.ucpBackColor2_ColorChanged);
            // 
            // lblBackColor
            // 
            resources.ApplyResources(this.lblBackColor, "lblBackColor");
            this.lblBackColor.Name = "lblBackColor";
            // 
            // ucpBackColor
            // 
            resources.ApplyResources(this.ucpBackColor, "ucpBackColor");
            this.ucpBackColor.DefaultColor = System.Drawing.SystemColors.Info;
            this.ucpBackColor.Name = "ucpBackColor";
            resources.ApplyResources(ultraToolTipInfo11, "ultraToolTipInfo9");
            this.ultraToolTipManager2.SetUltraToolTip(this.ucpBackColor, ultraToolTipInfo11);
            this.ucpBackColor.ColorChanged += new System.EventHandler(this.ucpBackColor_ColorChanged);
            // 
            // lblToolTipBorderColor
            // 
            resources.ApplyResources(this.lblToolTipBorderColor, "lblToolTipBorderColor");
            this.lblToolTipBorderColor.Name = "lblToolTipBorderColor";
            // 
            // ucpToolTipBorderColor
            // 
            resources.ApplyResources(this.ucpToolTipBorderColor, "ucpToolTipBorderColor");
            this.ucpToolTipBorderColor.DefaultColor = System.Drawing.SystemColors.WindowFrame;
            this.ucpToolTipBorderColor.Name = "ucpToolTipBorderColor";
            resources.ApplyResources(ultraToolTipInfo12, "ultraToolTipInfo10");
            this.ultraToolTipManager2.SetUltraToolTip(this.ucpToolTipBorderColor, ultraToolTipInfo12);
            this.ucpToolTipBorderColor.ColorChanged += new System.EventHandler(this.ucpToolTipBorderColor_ColorChanged);
            // 
            // lblForeColor
            // 
            resources.ApplyResources(this.lblForeColor, "lblForeColor");
            this.lblForeColor.Name = "lblForeColor";
            // 
            // ucpForeColor
            // 
            resources.ApplyResources(this.ucpForeColor, "ucpForeColor");
            this.ucpForeColor.DefaultColor = System.Drawing.SystemColors.InfoText;
            this.ucpForeColor.Name = "ucpForeColor";
            resources.ApplyResources(ultraToolTipInfo13, "ultraToolTipInfo11");
            this.ultraToolTipManager2.SetUltraToolTip(this.ucpForeColor, ultraToolTipInfo13);
            this.ucpForeColor.ColorChanged += new System.EventHandler(this.ucpForeColor_ColorChanged);
            // 
            // ucpTitleForeColor
            // 
            resources.ApplyResources(this.ucpTitleForeColor, "ucpTitleForeColor");
            this.ucpTitleForeColor.DefaultColor = System.Drawing.SystemColors.InfoText;
            this.ucpTitleForeColor.Name = "ucpTitleForeColor";
            resources.ApplyResources(ultraToolTipInfo14, "ultraToolTipInfo12");
            this.ultraToolTipManager2.SetUltraToolTip(this.ucpTitleForeColor, ultraToolTipInfo14);
            this.ucpTitleForeColor.ColorChanged += new System.EventHandler(this.ucpTitleForeColor_ColorChanged);
            // 
            // lblTitleForeColor
            // 
            resources.ApplyResources(this.lblTitleForeColor, "lblTitleForeColor");
            this.lblTitleForeColor.Name = "lblTitleForeColor";
            // 
            // grpTooltipBehavior
            // 
            this.grpTooltipBehavior.Controls.Add(this.lblToolTipTextStyle);
            this.grpTooltipBehavior.Controls.Add(this.cboToolTipTextStyle);
            this.grpTooltipBehavior.Controls.Add(this.lblOffice2007ColorScheme);
            this.grpTooltipBehavior.Controls.Add(this.cboOffice2007ColorScheme);
            this.grpTooltipBehavior.Controls.Add(this.lblDisplayStyle);
            this.grpTooltipBehavior.Controls.Add(this.cboDisplayStyle);
            this.grpTooltipBehavior.Controls.Add(this.uneAutoPopDelay);
            this.grpTooltipBehavior.Controls.Add(this.lblAutoPopDelay);
            this.grpTooltipBehavior.Controls.Add(this.uneInitialDelay);
            this.grpTooltipBehavior.Controls.Add(this.lblInitialDelay);
            resources.ApplyResources(this.grpTooltipBehavior, "grpTooltipBehavior");
            this.grpTooltipBehavior.Name = "grpTooltipBehavior";
            // 
            // lblToolTipTextStyle
            // 
            resources.ApplyResources(this.lblToolTipTextStyle, "lblToolTipTextStyle");
            this.lblToolTipTextStyle.Name = "lblToolTipTextStyle";
            // 
            // cboToolTipTextStyle
            // 
            this.cboToolTipTextStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cboToolTipTextStyle, "cboToolTipTextStyle");
            this.cboToolTipTextStyle.Name = "cboToolTipTextStyle";
            resources.ApplyResources(ultraToolTipInfo15, "ultraToolTipInfo2");
            this.ultraToolTipManager2.SetUltraToolTip(this.cboToolTipTextStyle, ultraToolTipInfo15);
            this.cboToolTipTextStyle.ValueChanged += new System.EventHandler(this.cboToolTipTextStyle_ValueChanged);
            // 
            // lblOffice2007ColorScheme
            // 
            resources.ApplyResources(this.lblOffice2007ColorScheme, "lblOffice2007ColorScheme");
            this.lblOffice2007ColorScheme.Name = "lblOffice2007ColorScheme";
            // 
            // cboOffice2007ColorScheme
            // 
            this.cboOffice2007ColorScheme.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cboOffice2007ColorScheme, "cboOffice2007ColorScheme");
            this.cboOffice2007ColorScheme.Name = "cboOffice2007ColorScheme";
            this.cboOffice2007ColorScheme.ValueChanged += new System.EventHandler(this.cboOffice2007ColorScheme_ValueChanged);
            // 
            // lblDisplayStyle
            // 
            resources.ApplyResources(this.lblDisplayStyle, "lblDisplayStyle");
            this.lblDisplayStyle.Name = "lblDisplayStyle";
            // 
            // cboDisplayStyle
            // 
            this.cboDisplayStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cboDisplayStyle, "cboDisplayStyle");
            this.cboDisplayStyle.Name = "cboDisplayStyle";
            resources.ApplyResources(ultraToolTipInfo16, "ultraToolTipInfo3");
            this.ultraToolTipManager2.SetUltraToolTip(this.cboDisplayStyle, ultraToolTipInfo16);
            this.cboDisplayStyle.ValueChanged += new System.EventHandler(this.cboDisplayStyle_ValueChanged);
            // 
            // uneAutoPopDelay
            // 
            resources.ApplyResources(this.uneAutoPopDelay, "uneAutoPopDelay");
            this.uneAutoPopDelay.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals;
            this.uneAutoPopDelay.MaskInput = "nnnn";
            this.uneAutoPopDelay.MaxValue = 9999;
            this.uneAutoPopDelay.MinValue = 0;
            this.uneAutoPopDelay.Name = "uneAutoPopDelay";
            this.uneAutoPopDelay.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always;
            this.uneAutoPopDelay.SpinWrap = true;
            resources.ApplyResources(ultraToolTipInfo17, "ultraToolTipInfo4");
            this.ultraToolTipManager2.SetUltraToolTip(this.uneAutoPopDelay, ultraToolTipInfo17);
            this.uneAutoPopDelay.Value = 5000;
            this.uneAutoPopDelay.ValueChanged += new System.EventHandler(this.uneAutoPopDelay_ValueChanged);
            // 
            // lblAutoPopDelay
            // 
            resources.ApplyResources(this.lblAutoPopDelay, "lblAutoPopDelay");
            this.lblAutoPopDelay.Name = "lblAutoPopDelay";
            // 
            // uneInitialDelay
            // 
            resources.ApplyResources(this.uneInitialDelay, "uneInitialDelay");
            this.uneInitialDelay.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals;
            this.uneInitialDelay.MaskInput = "nnnn";
            this.uneInitialDelay.MaxValue = 9999;
            this.uneInitialDelay.MinValue = 0;
            this.uneInitialDelay.Name = "uneInitialDelay";
            this.uneInitialDelay.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always;
            this.uneInitialDelay.SpinWrap = true;
            resources.ApplyResources(ultraToolTipInfo18, "ultraToolTipInfo5");
            this.ultraToolTipManager2.SetUltraToolTip(this.uneInitialDelay, ultraToolTipInfo18);
            this.uneInitialDelay.Value = 500;
            this.uneInitialDelay.ValueChanged += new System.EventHandler(this.uneInitialDelay_ValueChanged);
            // 
            // lblInitialDelay
            // 
            resources.ApplyResources(this.lblInitialDelay, "lblInitialDelay");
            this.lblInitialDelay.Name = "lblInitialDelay";
            // 
            // ultraToolTipManager2
            // 
            this.ultraToolTipManager2.AutoPopDelay = 20000;
            this.ultraToolTipManager2.ContainingControl = this;
            this.ultraToolTipManager2.ToolTipImage = Infragistics.Win.ToolTipImage.Info;
            resources.ApplyResources(this.ultraToolTipManager2, "ultraToolTipManager2");
            // 
            // openFileDialog1
            // 
            this.openFileDialog1.DefaultExt = "bmp";
            resources.ApplyResources(this.openFileDialog1, "openFileDialog1");
            this.openFileDialog1.FileOk += new System.ComponentModel.CancelEventHandler(this.openFileDialog1_FileOk);
            // 
            // frmUltraToolTipsBasicFeatures
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.lblToolTip2);
            this.Controls.Add(this.grpTooltipBehavior);
            this.Controls.Add(this.grpToolTipAppearance);
            this.Controls.Add(this.grpToolTipContents);
            this.Controls.Add(this.lblToolTip);
            this.Name = "frmUltraToolTipsBasicFeatures";
            this.Load += new System.EventHandler(this.frmUltraToolTipsBasicFeatures_Load);
            ((System.ComponentModel.ISupportInitialize)(this.grpToolTipContents)).EndInit();
            this.grpToolTipContents.ResumeLayout(false);
            this.grpToolTipContents.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtTitle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboImage)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtCustomImage)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtText)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grpToolTipAppearance)).EndInit();
            this.grpToolTipAppearance.ResumeLayout(false);
            this.grpToolTipAppearance.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboHatchStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboGradientStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpBackColor2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpBackColor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpToolTipBorderColor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpForeColor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpTitleForeColor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grpTooltipBehavior)).EndInit();
            this.grpTooltipBehavior.ResumeLayout(false);
            this.grpTooltipBehavior.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboToolTipTextStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboOffice2007ColorScheme)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboDisplayStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.uneAutoPopDelay)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.uneInitialDelay)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        /// <summary>
        /// Windows Forms and OpenFileDialog need a single-threaded apartment.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Infragistics.StyleLibrary.GetStyleLibrary _StyleInfo = new Infragistics.StyleLibrary.GetStyleLibrary();
            // The style library is loaded before the form is created, so the form is styled from
            // its first display.
            Infragistics.Win.AppStyling.StyleManager.Load(_StyleInfo.GetIsl());
            Application.Run(new frmUltraToolTipsBasicFeatures());
        }

        /// <summary>
        /// Called from Load after all handlers are attached, so assigning each combo's Value
        /// through FillComboFromEnum raises its ValueChanged whenever the value changes, and that
        /// pushes the starting choices into ultraToolTipManager1.
        /// </summary>
        private void InitializeUI()
        {

            FillComboFromEnum(cboGradientStyle, GradientStyle.Default);
            FillComboFromEnum(cboHatchStyle, BackHatchStyle.Default);
            FillComboFromEnum(cboImage, ToolTipImage.Default);
            // BalloonTip is not Office2007, so this also disables cboOffice2007ColorScheme through
            // cboDisplayStyle_ValueChanged.
            FillComboFromEnum(cboDisplayStyle, ToolTipDisplayStyle.BalloonTip);
            FillComboFromEnum(cboOffice2007ColorScheme, Office2007ColorScheme.Blue);
            FillComboFromEnum(cboToolTipTextStyle, ToolTipTextStyle.Smart);

            // Each picker's designer system-color default is replaced with Empty, so the pickers
            // start unset.
            ucpBackColor.DefaultColor = Color.Empty;
            ucpBackColor.Color = Color.Empty;
            ucpBackColor2.DefaultColor = Color.Empty;
            ucpBackColor2.Color = Color.Empty;
            ucpTitleForeColor.DefaultColor = Color.Empty;
            ucpTitleForeColor.Color = Color.Empty;
            ucpForeColor.DefaultColor = Color.Empty;
            ucpForeColor.Color = Color.Empty;
            ucpToolTipBorderColor.DefaultColor = Color.Empty;
            ucpToolTipBorderColor.Color = Color.Empty;

        }

        /// <summary>
        /// Shorthand that always selects enumValue after filling.
        /// </summary>
        public static void FillComboFromEnum(UltraComboEditor combo, System.Enum enumValue)
        {
            FillComboFromEnum(combo, enumValue, true);
        }

        /// <summary>
        /// Replaces the items with every value of enumValue's enum type, in the order
        /// Enum.GetValues returns them. The items are boxed enum values, which lets the handlers
        /// cast combo.Value straight back to the enum. A null enumValue throws at GetType.
        /// </summary>
        public static void FillComboFromEnum(UltraComboEditor combo, System.Enum enumValue, bool setDefaultValue)
        {
            combo.Items.Clear();

            foreach (object o in System.Enum.GetValues(enumValue.GetType()))
            {
                combo.Items.Add(o);
            }

            if (setDefaultValue)
            {
                combo.Value = enumValue;
            }

        }

        /// <summary>
        /// Deferred to Load so InitializeUI runs after InitializeComponent has wired every handler.
        /// </summary>
        private void frmUltraToolTipsBasicFeatures_Load(object sender, EventArgs e)
        {
            InitializeUI();
        }

        /// <summary>
        /// lblToolTip2's tooltip info is disabled, so hovering shows nothing and ShowToolTip here
        /// is the only way it appears. Its text is copied in on each click because the text
        /// handlers update only lblToolTip. Title, image and appearance are manager-wide and need
        /// no copying.
        /// </summary>
        private void lblToolTip2_Click(object sender, EventArgs e)
        {

            UltraToolTipInfo ttInfo = this.ultraToolTipManager1.GetUltraToolTip(lblToolTip2);
            ttInfo.ToolTipText = txtText.Text;
            // A cleared formatted editor resets ToolTipTextFormatted to null, so old formatted
            // text does not linger.
            if (fteFormattedToolTipText.Value != null)
            {
                ttInfo.ToolTipTextFormatted = fteFormattedToolTipText.Value.ToString();
            }
            else
            {
                ttInfo.ToolTipTextFormatted = null;
            }

            this.ultraToolTipManager1.ShowToolTip(lblToolTip2);

        }

        /// <summary>
        /// Only ultraToolTipManager1 is changed; the value stays within 0 to 9999 because of the
        /// editor's MinValue and MaxValue.
        /// </summary>
        private void uneInitialDelay_ValueChanged(object sender, EventArgs e)
        {
            UltraNumericEditor ed = sender as UltraNumericEditor;
            ultraToolTipManager1.InitialDelay = (int)ed.Value;
        }

        private void uneAutoPopDelay_ValueChanged(object sender, EventArgs e)
        {
            UltraNumericEditor ed = sender as UltraNumericEditor;
            ultraToolTipManager1.AutoPopDelay = (int)ed.Value;
        }

        /// <summary>
        /// Sets the text of lblToolTip's info only; lblToolTip2 picks the text up when it is
        /// clicked.
        /// </summary>
        private void txtText_ValueChanged(object sender, EventArgs e)
        {
            UltraTextEditor ed = sender as UltraTextEditor;

            this.ultraToolTipManager1.GetUltraToolTip(lblToolTip).ToolTipText = ed.Text;

        }

        /// <summary>
        /// The title is set on the manager, so it applies to both demo labels.
        /// </summary>
        private void txtTitle_ValueChanged(object sender, EventArgs e)
        {
            UltraTextEditor ed = sender as UltraTextEditor;
            ultraToolTipManager1.ToolTipTitle = ed.Text;
        }

        /// <summary>
        /// Custom and Default enable the file picker, while any other predefined image disables it;
        /// for example, choosing Info disables txtCustomImage.
        /// </summary>
        private void cboImage_ValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = sender as UltraComboEditor;
            ToolTipImage image = (ToolTipImage)combo.Value;
            ultraToolTipManager1.ToolTipImage = image;
            switch (image)
            {
                case ToolTipImage.Custom:
                case ToolTipImage.Default:
                    txtCustomImage.Enabled = true;
                    break;
                default:
                    txtCustomImage.Enabled = false;
                    break;
            }

        }

        /// <summary>
        /// The color handlers write to the manager's shared Appearance, so every tooltip of
        /// ultraToolTipManager1 changes at once.
        /// </summary>
        private void ucpForeColor_ColorChanged(object sender, EventArgs e)
        {
            UltraColorPicker cp = sender as UltraColorPicker;
            ultraToolTipManager1.Appearance.ForeColor = cp.Color;
        }

        private void ucpBackColor_ColorChanged(object sender, EventArgs e)
        {
            UltraColorPicker cp = sender as UltraColorPicker;
            ultraToolTipManager1.Appearance.BackColor = cp.Color;
        }

        private void ucpBackColor2_ColorChanged(object sender, EventArgs e)
        {
            UltraColorPicker cp = sender as UltraColorPicker;
            ultraToolTipManager1.Appearance.BackColor2 = cp.Color;
        }

        private void cboGradientStyle_ValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = sender as UltraComboEditor;
            GradientStyle style = (GradientStyle)combo.Value;

            ultraToolTipManager1.Appearance.BackGradientStyle = style;
        }

        private void cboHatchStyle_ValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = sender as UltraComboEditor;
            BackHatchStyle style = (BackHatchStyle)combo.Value;
            ultraToolTipManager1.Appearance.BackHatchStyle = style;
        }

        private void ucpToolTipBorderColor_ColorChanged(object sender, EventArgs e)
        {
            UltraColorPicker ucp = sender as UltraColorPicker;
            ultraToolTipManager1.Appearance.BorderColor = ucp.Color;
        }

        /// <summary>
        /// The title uses its own appearance object, separate from the body ForeColor set above.
        /// </summary>
        private void ucpTitleForeColor_ColorChanged(object sender, EventArgs e)
        {
            UltraColorPicker ucp = sender as UltraColorPicker;
            ultraToolTipManager1.ToolTipTitleAppearance.ForeColor = ucp.Color;

        }

        /// <summary>
        /// The dialog result is not read; loading happens in FileOk, which is raised only when the
        /// user accepts a file.
        /// </summary>
        private void txtCustomImage_EditorButtonClick(object sender, EditorButtonEventArgs e)
        {
            openFileDialog1.ShowDialog(this);
        }

        /// <summary>
        /// If the file cannot be loaded, the appearance and path text stay unchanged and an error
        /// box is shown. e.Cancel is never set, so the dialog still closes.
        /// </summary>
        private void openFileDialog1_FileOk(object sender, CancelEventArgs e)
        {
            OpenFileDialog fd = sender as OpenFileDialog;

            try
            {
                System.Drawing.Image img = Image.FromFile(fd.FileName);
                // The as cast gives null when the current Image is not a System.Drawing.Image or
                // is unset, so nothing is disposed.
                System.Drawing.Image oldImage = ultraToolTipManager1.Appearance.Image as System.Drawing.Image;
                ultraToolTipManager1.Appearance.Image = img;
                // The replaced image is disposed only after the new one is assigned, and never
                // when the same instance is set again.
                if (oldImage != null && oldImage != img)
                {
                    oldImage.Dispose();
                }

                txtCustomImage.Text = fd.FileName;

            }
            catch (Exception ex)
            {
                string msg = string.Format("Could not load image.\n{0}", ex.Message);

                MessageBox.Show(this, msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        /// <summary>
        /// The color scheme combo is enabled only for the Office2007 style, the one style that uses
        /// it.
        /// </summary>
        private void cboDisplayStyle_ValueChanged(object sender, EventArgs e)
        {

            UltraComboEditor combo = sender as UltraComboEditor;

            ToolTipDisplayStyle displayStyle = (ToolTipDisplayStyle)combo.Value;
            ultraToolTipManager1.DisplayStyle = displayStyle;

            switch (displayStyle)
            {
                case ToolTipDisplayStyle.Office2007:
                    cboOffice2007ColorScheme.Enabled = true;
                    break;
                default:
                    cboOffice2007ColorScheme.Enabled = false;
                    break;
            }

        }

        private void cboOffice2007ColorScheme_ValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = sender as UltraComboEditor;
            Office2007ColorScheme scheme = (Office2007ColorScheme)combo.Value;
            // ColorScheme is set on the Office2007ColorTable type rather than on
            // ultraToolTipManager1, so the choice is not limited to this manager.
            Office2007ColorTable.ColorScheme = scheme;
        }


        private void cboToolTipTextStyle_ValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = sender as UltraComboEditor;
            ToolTipTextStyle toolTipTextStyle = (ToolTipTextStyle)combo.Value;

            // Set on the manager, so both demo labels use it.
            this.ultraToolTipManager1.ToolTipTextStyle = toolTipTextStyle;
        }

        /// <summary>
        /// Updates lblToolTip's info only; for lblToolTip2 the formatted text is copied on click.
        /// </summary>
        private void fteFormattedToolTipText_ValueChanged(object sender, EventArgs e)
        {
            Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor ed = sender as Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor;
            UltraToolTipInfo ttInfo = this.ultraToolTipManager1.GetUltraToolTip(lblToolTip);
            if (ed.Value != null)
            {
                ttInfo.ToolTipTextFormatted = ed.Value.ToString();
            }
            else
            {
                ttInfo.ToolTipTextFormatted = null;
            }
        }



    }
}

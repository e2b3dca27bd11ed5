/*
 * Builds a form that lets the user restyle an Infragistics panel live: combo editors, color
 * pickers and check editors each write one property of ultraPanel1's appearance, border or
 * scrollbar look. The constructor runs InitializeComponent first, which creates the controls and
 * attaches the handlers. It then fills the combos with enum values and copies the panel's current
 * settings into the editors. Shared handlers tell their senders apart by the control's Name
 * string, so each case label must match a Name assigned in InitializeComponent.
 */
using System;
using System.Text;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;
using System.Data;

using Infragistics.Win;
using Infragistics.Win.UltraWinScrollBar;
using Infragistics.Win.UltraWinEditors;

namespace UltraPanel_CS
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		#region Private Members

		/// <summary>
		/// Null-checked in Dispose; the shown designer code never assigns it.
		/// </summary>
		private System.ComponentModel.IContainer components;
		/// <summary>
		/// The panel being restyled and the one object every handler writes to; its ClientArea
		/// holds the thumb and button group boxes, the two pictures and two labels.
		/// </summary>
		private Infragistics.Win.Misc.UltraPanel ultraPanel1;
		private Infragistics.Win.Misc.UltraLabel ultraLabel1;
		private Infragistics.Win.Misc.UltraLabel ultraLabel2;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkAutoScroll;
		private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpBackColor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel3;
		private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpBackColor2;
		private Infragistics.Win.Misc.UltraLabel ultraLabel4;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor uceBackGradientStyle;
		private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor uceBorderStyle;
		private Infragistics.Win.Misc.UltraLabel ultraLabel5;
		private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox2;
		private Infragistics.Win.Misc.UltraLabel ultraLabel6;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkShowMinMax;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor uceScrollBarArrowStyle;
		private Infragistics.Win.Misc.UltraLabel ultraLabel7;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor uceViewStyle;
		private Infragistics.Win.Misc.UltraLabel ultraLabel8;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox1;
		private Infragistics.Win.Misc.UltraLabel ultraLabel9;
		private Infragistics.Win.UltraWinEditors.UltraPictureBox ultraPictureBox2;
		private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox4;
		private Infragistics.Win.Misc.UltraLabel ultraLabel12;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor uceHorizontalBackGradientStyle;
		private Infragistics.Win.Misc.UltraLabel ultraLabel14;
		private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpHorizontalBackColor2;
		private Infragistics.Win.Misc.UltraLabel ultraLabel15;
		private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpHorizontalBackColor;
		private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox3;
		private Infragistics.Win.Misc.UltraLabel ultraLabel10;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor uceVerticalBackGradientStyle;
		private Infragistics.Win.Misc.UltraLabel ultraLabel11;
		private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpVerticalBackColor2;
		private Infragistics.Win.Misc.UltraLabel ultraLabel13;
		private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpVerticalBackColor;
		private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox5;
		private Infragistics.Win.Misc.UltraLabel ultraLabel16;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor uceThumbBackGradientStyle;
		private Infragistics.Win.Misc.UltraLabel ultraLabel17;
		private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpThumbBackColor2;
		private Infragistics.Win.Misc.UltraLabel ultraLabel18;
		private Infragistics.Win.UltraWinEditors.UltraColorPicker ucpThumbBackColor;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkUseOSThemes;
		private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1;

		#endregion

		#region Constructor

		public Form1()
		{
			// Required for Windows Form Designer support
			InitializeComponent();
			
			// populate color (UEBC) combos with GradientStyle values
			//
			Array gray = Enum.GetValues(typeof(Infragistics.Win.GradientStyle));
			// One enum array serves as DataSource for all four gradient combos, so each lists the
			// same values in the same order.
			this.uceBackGradientStyle.DataSource = gray;
			this.uceHorizontalBackGradientStyle.DataSource = gray;
			this.uceVerticalBackGradientStyle.DataSource = gray;
			this.uceThumbBackGradientStyle.DataSource = gray;

			// accessing ultraPanel1's appearance table;
			// initializing control properties to the current
			// values
			//
			Infragistics.Win.AppearanceBase ablack = this.ultraPanel1.Appearance;
			// Handlers are already attached at this point, so these assignments can raise change
			// events that pass through the handlers and write the same values back onto the panel.
			this.ucpBackColor.Value = ablack.BackColor;
			this.ucpBackColor2.Value = ablack.BackColor2;
			this.uceBackGradientStyle.Value = ablack.BackGradientStyle;

			// populate combo w/ border styles
			// and initialize the value
            //
            Array borderIds = Enum.GetValues(typeof(Infragistics.Win.UIElementBorderStyle));
            this.uceBorderStyle.DataSource = borderIds;
			// Shows the resolved border style rather than the BorderStyle property itself; picking
			// any entry later writes an explicit BorderStyle.
			this.uceBorderStyle.Value = this.ultraPanel1.BorderStyleResolved;
			
			// populate combo w/ scrollbar ui styles
			//
			Array svs = Enum.GetValues(typeof(Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle));
			this.uceViewStyle.DataSource = svs;
			// ScrollBarLook was assigned a new ScrollBarLook in InitializeComponent, so it is not
			// null here.
			this.uceViewStyle.Value = this.ultraPanel1.ScrollBarLook.ViewStyle;

			Array sas = Enum.GetValues(typeof(Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle));
			this.uceScrollBarArrowStyle.DataSource = sas;
			this.uceScrollBarArrowStyle.Value = this.ultraPanel1.ScrollBarLook.ScrollBarArrowStyle;

			// access ultraPanel1 for the current values
			// and initialize checkboxes accordingly
			//
			this.chkAutoScroll.Checked = this.ultraPanel1.AutoScroll;
			// ShowMinMaxButtons is a DefaultableBoolean, and only True checks the box, so Default
			// and False both leave it unchecked; the designer sets True, giving a checked box.
			this.chkShowMinMax.Checked = (this.ultraPanel1.ScrollBarLook.ShowMinMaxButtons == Infragistics.Win.DefaultableBoolean.True);
			// Uses the resolved value so the box reflects the setting in effect; the designer sets
			// UseOsThemes to False.
			this.chkUseOSThemes.Checked = this.ultraPanel1.UseOsThemesResolved;
		}
		#endregion

		#region Methods

		/// <summary>
		/// Shared ValueChanged handler for the four gradient combos; the sender's Name picks which
		/// appearance gets the new style, e.g. uceThumbBackGradientStyle sets ThumbAppearance. A
		/// name with no case does nothing.
		/// </summary>
		private void backGradientStyle_ValueChanged(object sender, System.EventArgs e)
		{
			UltraComboEditor uce = (UltraComboEditor)sender;
			// Unboxing cast: throws if Value is null or not a GradientStyle, so it relies on the
			// enum DataSource and DropDownList style to supply one.
			Infragistics.Win.GradientStyle gs = (Infragistics.Win.GradientStyle)uce.Value;

			switch (uce.Name)
			{
				case "uceBackGradientStyle":
					ultraPanel1.Appearance.BackGradientStyle = gs;
					break;
				case "uceThumbBackGradientStyle":
					ultraPanel1.ScrollBarLook.ThumbAppearance.BackGradientStyle = gs;
					break;
				case "uceHorizontalBackGradientStyle":
					ultraPanel1.ScrollBarLook.ButtonAppearanceHorizontal.BackGradientStyle = gs;
					break;
				case "uceVerticalBackGradientStyle":
					ultraPanel1.ScrollBarLook.ButtonAppearanceVertical.BackGradientStyle = gs;
					break;
			}
		}
	
		/// <summary>
		/// Shared CheckedChanged handler for the three check editors; AutoScroll takes the bool
		/// directly, the other two need it mapped to a DefaultableBoolean.
		/// </summary>
		private void checkbox_CheckedChanged(object sender, System.EventArgs e)
		{
			UltraCheckEditor chk = (UltraCheckEditor)sender;
			bool chkValue = chk.Checked;

			switch (chk.Name)
			{
				case "chkAutoScroll":
					ultraPanel1.AutoScroll = chkValue;
					break;
				case "chkShowMinMax":
					// Maps only to True or False, so once the box changes the property is never
					// set back to Default.
					ultraPanel1.ScrollBarLook.ShowMinMaxButtons = chkValue ? DefaultableBoolean.True : DefaultableBoolean.False;
					break;
				case "chkUseOSThemes":
					ultraPanel1.UseOsThemes = chkValue ? DefaultableBoolean.True : DefaultableBoolean.False;
					break;
			}
		}

		// code site is all ColorPickers
		private void colorPicker_ColorChanged(object sender, System.EventArgs e)
		{
			// Reached through ColorChanged on all eight pickers and also through ValueChanged on
			// the four horizontal and vertical ones, so one edit there can run it twice with the
			// same color.
			UltraColorPicker ucp = (UltraColorPicker)sender;
			Color uceColor = ucp.Color;

			// Names ending in 2 set BackColor2, the second gradient color; e.g. ucpThumbBackColor2
			// writes ThumbAppearance.BackColor2.
			switch (ucp.Name)
			{
				case "ucpBackColor":
					ultraPanel1.Appearance.BackColor = uceColor;
					break;
				case "ucpBackColor2":
					ultraPanel1.Appearance.BackColor2 = uceColor;
					break;
				case "ucpThumbBackColor":
					ultraPanel1.ScrollBarLook.ThumbAppearance.BackColor = uceColor;
					break;
				case "ucpThumbBackColor2":
					ultraPanel1.ScrollBarLook.ThumbAppearance.BackColor2 = uceColor; 
					break;
				case "ucpHorizontalBackColor":
					ultraPanel1.ScrollBarLook.ButtonAppearanceHorizontal.BackColor = uceColor;
					break;
				case "ucpHorizontalBackColor2":
					ultraPanel1.ScrollBarLook.ButtonAppearanceHorizontal.BackColor2 = uceColor;
					break;
				case "ucpVerticalBackColor":
					ultraPanel1.ScrollBarLook.ButtonAppearanceVertical.BackColor = uceColor;
					break;
				case "ucpVerticalBackColor2":
					ultraPanel1.ScrollBarLook.ButtonAppearanceVertical.BackColor2 = uceColor;
					break;
			}
		}

		private void uceBorderStyle_ValueChanged(object sender, System.EventArgs e)
		{
			// Reads the combo field rather than sender; the cast unboxes the value chosen from the
			// UIElementBorderStyle DataSource.
			ultraPanel1.BorderStyle = (Infragistics.Win.UIElementBorderStyle)this.uceBorderStyle.Value;
		}

        private void uceScrollBarArrowStyle_ValueChanged(object sender, System.EventArgs e)
		{
			// Same unboxing cast as the gradient handler, here from the ScrollBarArrowStyle values
			// bound in the constructor.
			Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle sbArrowStyle = (Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle)this.uceScrollBarArrowStyle.Value;
			ultraPanel1.ScrollBarLook.ScrollBarArrowStyle = sbArrowStyle;
		}

       	private void uceViewStyle_ValueChanged(object sender, System.EventArgs e)
		{
			// Writes straight to ScrollBarLook, which every scrollbar handler shares with the
			// thumb and button appearances.
			Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle svs = (Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)this.uceViewStyle.Value;
			ultraPanel1.ScrollBarLook.ViewStyle = svs;
		}
		#endregion

		#region Disposal & Initialization -- don't touch

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Owned components are released only on an explicit Dispose; during finalization just
			// the base cleanup runs.
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			// Base call comes last, after the container, and always runs whatever the disposing
			// flag.
			base.Dispose( disposing );
		}


		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			Infragistics.Win.Appearance appearance25 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinScrollBar.ScrollBarLook scrollBarLook1 = new Infragistics.Win.UltraWinScrollBar.ScrollBarLook();
			Infragistics.Win.Appearance appearance26 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance27 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance28 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance29 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance30 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance31 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance32 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance33 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance34 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance35 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance36 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance37 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance38 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance39 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance40 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance41 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance42 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance43 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance44 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance45 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance46 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance47 = new Infragistics.Win.Appearance();
			this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
			this.ultraPictureBox2 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
			this.ultraGroupBox5 = new Infragistics.Win.Misc.UltraGroupBox();
			this.ultraLabel16 = new Infragistics.Win.Misc.UltraLabel();
			this.uceThumbBackGradientStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraLabel17 = new Infragistics.Win.Misc.UltraLabel();
			this.ucpThumbBackColor2 = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
			this.ultraLabel18 = new Infragistics.Win.Misc.UltraLabel();
			this.ucpThumbBackColor = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
			this.ultraGroupBox4 = new Infragistics.Win.Misc.UltraGroupBox();
			this.ultraLabel12 = new Infragistics.Win.Misc.UltraLabel();
			this.uceHorizontalBackGradientStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraLabel14 = new Infragistics.Win.Misc.UltraLabel();
			this.ucpHorizontalBackColor2 = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
			this.ultraLabel15 = new Infragistics.Win.Misc.UltraLabel();
			this.ucpHorizontalBackColor = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
			this.ultraGroupBox3 = new Infragistics.Win.Misc.UltraGroupBox();
			this.ultraLabel10 = new Infragistics.Win.Misc.UltraLabel();
			this.uceVerticalBackGradientStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraLabel11 = new Infragistics.Win.Misc.UltraLabel();
			this.ucpVerticalBackColor2 = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
			this.ultraLabel13 = new Infragistics.Win.Misc.UltraLabel();
			this.ucpVerticalBackColor = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
			this.ultraPictureBox1 = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
			this.ultraLabel9 = new Infragistics.Win.Misc.UltraLabel();
			this.ultraLabel8 = new Infragistics.Win.Misc.UltraLabel();
			this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
			this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
			this.chkAutoScroll = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ucpBackColor = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
			this.ultraLabel3 = new Infragistics.Win.Misc.UltraLabel();
			this.ucpBackColor2 = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
			this.ultraLabel4 = new Infragistics.Win.Misc.UltraLabel();
			this.uceBackGradientStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
			this.uceBorderStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraLabel5 = new Infragistics.Win.Misc.UltraLabel();
			this.ultraGroupBox2 = new Infragistics.Win.Misc.UltraGroupBox();
			this.ultraLabel7 = new Infragistics.Win.Misc.UltraLabel();
			this.ultraLabel6 = new Infragistics.Win.Misc.UltraLabel();
			this.chkShowMinMax = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.chkUseOSThemes = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.uceViewStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.uceScrollBarArrowStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
			this.ultraPanel1.ClientArea.SuspendLayout();
			this.ultraPanel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox5)).BeginInit();
			this.ultraGroupBox5.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.uceThumbBackGradientStyle)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpThumbBackColor2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpThumbBackColor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox4)).BeginInit();
			this.ultraGroupBox4.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.uceHorizontalBackGradientStyle)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpHorizontalBackColor2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpHorizontalBackColor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox3)).BeginInit();
			this.ultraGroupBox3.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.uceVerticalBackGradientStyle)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpVerticalBackColor2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpVerticalBackColor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.chkAutoScroll)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpBackColor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpBackColor2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.uceBackGradientStyle)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
			this.ultraGroupBox1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.uceBorderStyle)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox2)).BeginInit();
			this.ultraGroupBox2.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.chkShowMinMax)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.chkUseOSThemes)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.uceViewStyle)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.uceScrollBarArrowStyle)).BeginInit();
			this.tableLayoutPanel1.SuspendLayout();
			this.SuspendLayout();
			// 
			// ultraPanel1
			// 
			resources.ApplyResources(this.ultraPanel1, "ultraPanel1");
			appearance25.BackColor2 = System.Drawing.SystemColors.ActiveCaption;
			appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
			resources.ApplyResources(appearance25, "appearance25");
			this.ultraPanel1.Appearance = appearance25;
			this.ultraPanel1.AutoScroll = true;
			// 
			// ultraPanel1.ClientArea
			// 
			resources.ApplyResources(this.ultraPanel1.ClientArea, "ultraPanel1.ClientArea");
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraPictureBox2);
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraGroupBox5);
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraGroupBox4);
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraGroupBox3);
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraPictureBox1);
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraLabel9);
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraLabel8);
			this.ultraPanel1.Name = "ultraPanel1";
			scrollBarLook1.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.True;
			this.ultraPanel1.ScrollBarLook = scrollBarLook1;
			this.ultraPanel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			// 
			// ultraPictureBox2
			// 
			resources.ApplyResources(this.ultraPictureBox2, "ultraPictureBox2");
			appearance26.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(appearance26, "appearance26");
			this.ultraPictureBox2.Appearance = appearance26;
			this.ultraPictureBox2.BackColor = System.Drawing.Color.Transparent;
			this.ultraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty;
			this.ultraPictureBox2.Image = ((object)(resources.GetObject("ultraPictureBox2.Image")));
			this.ultraPictureBox2.Name = "ultraPictureBox2";
			this.ultraPictureBox2.ScaleImage = Infragistics.Win.ScaleImage.Always;
			// 
			// ultraGroupBox5
			// 
			resources.ApplyResources(this.ultraGroupBox5, "ultraGroupBox5");
			appearance27.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(appearance27, "appearance27");
			this.ultraGroupBox5.Appearance = appearance27;
			this.ultraGroupBox5.Controls.Add(this.ultraLabel16);
			this.ultraGroupBox5.Controls.Add(this.uceThumbBackGradientStyle);
			this.ultraGroupBox5.Controls.Add(this.ultraLabel17);
			this.ultraGroupBox5.Controls.Add(this.ucpThumbBackColor2);
			this.ultraGroupBox5.Controls.Add(this.ultraLabel18);
			this.ultraGroupBox5.Controls.Add(this.ucpThumbBackColor);
			this.ultraGroupBox5.Name = "ultraGroupBox5";
			// 
			// ultraLabel16
			// 
			resources.ApplyResources(this.ultraLabel16, "ultraLabel16");
			resources.ApplyResources(appearance28, "appearance28");
			this.ultraLabel16.Appearance = appearance28;
			this.ultraLabel16.Name = "ultraLabel16";
			// 
			// uceThumbBackGradientStyle
			// 
			resources.ApplyResources(this.uceThumbBackGradientStyle, "uceThumbBackGradientStyle");
			this.uceThumbBackGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			this.uceThumbBackGradientStyle.Name = "uceThumbBackGradientStyle";
			this.uceThumbBackGradientStyle.ValueChanged += new System.EventHandler(this.backGradientStyle_ValueChanged);
			// 
			// ultraLabel17
			// 
			resources.ApplyResources(this.ultraLabel17, "ultraLabel17");
			resources.ApplyResources(appearance29, "appearance29");
			this.ultraLabel17.Appearance = appearance29;
			this.ultraLabel17.Name = "ultraLabel17";
			// 
			// ucpThumbBackColor2
			// 
			resources.ApplyResources(this.ucpThumbBackColor2, "ucpThumbBackColor2");
			this.ucpThumbBackColor2.Name = "ucpThumbBackColor2";
			this.ucpThumbBackColor2.ColorChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			// 
			// ultraLabel18
			// 
			resources.ApplyResources(this.ultraLabel18, "ultraLabel18");
			resources.ApplyResources(appearance30, "appearance30");
			this.ultraLabel18.Appearance = appearance30;
			this.ultraLabel18.Name = "ultraLabel18";
			// 
			// ucpThumbBackColor
			// 
			resources.ApplyResources(this.ucpThumbBackColor, "ucpThumbBackColor");
			this.ucpThumbBackColor.Name = "ucpThumbBackColor";
			this.ucpThumbBackColor.ColorChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			// 
			// ultraGroupBox4
			// 
			resources.ApplyResources(this.ultraGroupBox4, "ultraGroupBox4");
			appearance31.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(appearance31, "appearance31");
			this.ultraGroupBox4.Appearance = appearance31;
			this.ultraGroupBox4.Controls.Add(this.ultraLabel12);
			this.ultraGroupBox4.Controls.Add(this.uceHorizontalBackGradientStyle);
			this.ultraGroupBox4.Controls.Add(this.ultraLabel14);
			this.ultraGroupBox4.Controls.Add(this.ucpHorizontalBackColor2);
			this.ultraGroupBox4.Controls.Add(this.ultraLabel15);
			this.ultraGroupBox4.Controls.Add(this.ucpHorizontalBackColor);
			this.ultraGroupBox4.Name = "ultraGroupBox4";
			// 
			// ultraLabel12
			// 
			resources.ApplyResources(this.ultraLabel12, "ultraLabel12");
			resources.ApplyResources(appearance32, "appearance32");
			this.ultraLabel12.Appearance = appearance32;
			this.ultraLabel12.Name = "ultraLabel12";
			// 
			// uceHorizontalBackGradientStyle
			// 
			resources.ApplyResources(this.uceHorizontalBackGradientStyle, "uceHorizontalBackGradientStyle");
			this.uceHorizontalBackGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			this.uceHorizontalBackGradientStyle.Name = "uceHorizontalBackGradientStyle";
			this.uceHorizontalBackGradientStyle.ValueChanged += new System.EventHandler(this.backGradientStyle_ValueChanged);
			// 
			// ultraLabel14
			// 
			resources.ApplyResources(this.ultraLabel14, "ultraLabel14");
			resources.ApplyResources(appearance33, "appearance33");
			this.ultraLabel14.Appearance = appearance33;
			this.ultraLabel14.Name = "ultraLabel14";
			// 
			// ucpHorizontalBackColor2
			// 
			resources.ApplyResources(this.ucpHorizontalBackColor2, "ucpHorizontalBackColor2");
			this.ucpHorizontalBackColor2.Name = "ucpHorizontalBackColor2";
			this.ucpHorizontalBackColor2.ColorChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			this.ucpHorizontalBackColor2.ValueChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			// 
			// ultraLabel15
			// 
			resources.ApplyResources(this.ultraLabel15, "ultraLabel15");
			resources.ApplyResources(appearance34, "appearance34");
			this.ultraLabel15.Appearance = appearance34;
			this.ultraLabel15.Name = "ultraLabel15";
			// 
			// ucpHorizontalBackColor
			// 
			resources.ApplyResources(this.ucpHorizontalBackColor, "ucpHorizontalBackColor");
			this.ucpHorizontalBackColor.Name = "ucpHorizontalBackColor";
			this.ucpHorizontalBackColor.ColorChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			this.ucpHorizontalBackColor.ValueChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			// 
			// ultraGroupBox3
			// 
			resources.ApplyResources(this.ultraGroupBox3, "ultraGroupBox3");
			appearance35.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(appearance35, "appearance35");
			this.ultraGroupBox3.Appearance = appearance35;
			this.ultraGroupBox3.Controls.Add(this.ultraLabel10);
			this.ultraGroupBox3.Controls.Add(this.uceVerticalBackGradientStyle);
			this.ultraGroupBox3.Controls.Add(this.ultraLabel11);
			this.ultraGroupBox3.Controls.Add(this.ucpVerticalBackColor2);
			this.ultraGroupBox3.Controls.Add(this.ultraLabel13);
			this.ultraGroupBox3.Controls.Add(this.ucpVerticalBackColor);
			this.ultraGroupBox3.Name = "ultraGroupBox3";
			// 
			// ultraLabel10
			// 
			resources.ApplyResources(this.ultraLabel10, "ultraLabel10");
			resources.ApplyResources(appearance36, "appearance36");
			this.ultraLabel10.Appearance = appearance36;
			this.ultraLabel10.Name = "ultraLabel10";
			// 
			// uceVerticalBackGradientStyle
			// 
			resources.ApplyResources(this.uceVerticalBackGradientStyle, "uceVerticalBackGradientStyle");
			this.uceVerticalBackGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			this.uceVerticalBackGradientStyle.Name = "uceVerticalBackGradientStyle";
			this.uceVerticalBackGradientStyle.ValueChanged += new System.EventHandler(this.backGradientStyle_ValueChanged);
			// 
			// ultraLabel11
			// 
			resources.ApplyResources(this.ultraLabel11, "ultraLabel11");
			resources.ApplyResources(appearance37, "appearance37");
			this.ultraLabel11.Appearance = appearance37;
			this.ultraLabel11.Name = "ultraLabel11";
			// 
			// ucpVerticalBackColor2
			// 
			resources.ApplyResources(this.ucpVerticalBackColor2, "ucpVerticalBackColor2");
			this.ucpVerticalBackColor2.Name = "ucpVerticalBackColor2";
			this.ucpVerticalBackColor2.ColorChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			this.ucpVerticalBackColor2.ValueChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			// 
			// ultraLabel13
			// 
			resources.ApplyResources(this.ultraLabel13, "ultraLabel13");
			resources.ApplyResources(appearance38, "appearance38");
			this.ultraLabel13.Appearance = appearance38;
			this.ultraLabel13.Name = "ultraLabel13";
			// 
			// ucpVerticalBackColor
			// 
			resources.ApplyResources(this.ucpVerticalBackColor, "ucpVerticalBackColor");
			this.ucpVerticalBackColor.Name = "ucpVerticalBackColor";
			this.ucpVerticalBackColor.ColorChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			this.ucpVerticalBackColor.ValueChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			// 
			// ultraPictureBox1
			// 
			resources.ApplyResources(this.ultraPictureBox1, "ultraPictureBox1");
			appearance39.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(appearance39, "appearance39");
			this.ultraPictureBox1.Appearance = appearance39;
			this.ultraPictureBox1.BackColor = System.Drawing.Color.Transparent;
			this.ultraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty;
			this.ultraPictureBox1.Image = ((object)(resources.GetObject("ultraPictureBox1.Image")));
			this.ultraPictureBox1.Name = "ultraPictureBox1";
			this.ultraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.Always;
			// 
			// ultraLabel9
			// 
			resources.ApplyResources(this.ultraLabel9, "ultraLabel9");
			appearance40.BackColor = System.Drawing.Color.Transparent;
			appearance40.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
			appearance40.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString");
			appearance40.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints")));
			appearance40.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString");
			appearance40.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString");
			resources.ApplyResources(appearance40, "appearance40");
			this.ultraLabel9.Appearance = appearance40;
			this.ultraLabel9.Name = "ultraLabel9";
			// 
			// ultraLabel8
			// 
			resources.ApplyResources(this.ultraLabel8, "ultraLabel8");
			appearance41.BackColor = System.Drawing.Color.Transparent;
			appearance41.FontData.BoldAsString = resources.GetString("resource.BoldAsString1");
			appearance41.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString1");
			appearance41.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints1")));
			appearance41.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString1");
			appearance41.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString1");
			resources.ApplyResources(appearance41, "appearance41");
			this.ultraLabel8.Appearance = appearance41;
			this.ultraLabel8.Name = "ultraLabel8";
			// 
			// ultraLabel1
			// 
			resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
			resources.ApplyResources(appearance1, "appearance1");
			this.ultraLabel1.Appearance = appearance1;
			this.ultraLabel1.Name = "ultraLabel1";
			// 
			// ultraLabel2
			// 
			resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
			resources.ApplyResources(appearance42, "appearance42");
			this.ultraLabel2.Appearance = appearance42;
			this.ultraLabel2.Name = "ultraLabel2";
			// 
			// chkAutoScroll
			// 
			resources.ApplyResources(this.chkAutoScroll, "chkAutoScroll");
			this.chkAutoScroll.Name = "chkAutoScroll";
			this.chkAutoScroll.CheckedChanged += new System.EventHandler(this.checkbox_CheckedChanged);
			// 
			// ucpBackColor
			// 
			resources.ApplyResources(this.ucpBackColor, "ucpBackColor");
			this.ucpBackColor.Name = "ucpBackColor";
			this.ucpBackColor.ColorChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			// 
			// ultraLabel3
			// 
			resources.ApplyResources(this.ultraLabel3, "ultraLabel3");
			resources.ApplyResources(appearance43, "appearance43");
			this.ultraLabel3.Appearance = appearance43;
			this.ultraLabel3.Name = "ultraLabel3";
			// 
			// ucpBackColor2
			// 
			resources.ApplyResources(this.ucpBackColor2, "ucpBackColor2");
			this.ucpBackColor2.Name = "ucpBackColor2";
			this.ucpBackColor2.ColorChanged += new System.EventHandler(this.colorPicker_ColorChanged);
			// 
			// ultraLabel4
			// 
			resources.ApplyResources(this.ultraLabel4, "ultraLabel4");
			resources.ApplyResources(appearance44, "appearance44");
			this.ultraLabel4.Appearance = appearance44;
			this.ultraLabel4.Name = "ultraLabel4";
			// 
			// uceBackGradientStyle
			// 
			resources.ApplyResources(this.uceBackGradientStyle, "uceBackGradientStyle");
			this.uceBackGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			this.uceBackGradientStyle.Name = "uceBackGradientStyle";
			this.uceBackGradientStyle.ValueChanged += new System.EventHandler(this.backGradientStyle_ValueChanged);
			// 
			// ultraGroupBox1
			// 
			resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
			this.ultraGroupBox1.Controls.Add(this.ultraLabel2);
			this.ultraGroupBox1.Controls.Add(this.uceBorderStyle);
			this.ultraGroupBox1.Controls.Add(this.uceBackGradientStyle);
			this.ultraGroupBox1.Controls.Add(this.ultraLabel3);
			this.ultraGroupBox1.Controls.Add(this.ultraLabel5);
			this.ultraGroupBox1.Controls.Add(this.ucpBackColor2);
			this.ultraGroupBox1.Controls.Add(this.ultraLabel4);
			this.ultraGroupBox1.Controls.Add(this.ucpBackColor);
			this.ultraGroupBox1.Name = "ultraGroupBox1";
			// 
			// uceBorderStyle
			// 
			resources.ApplyResources(this.uceBorderStyle, "uceBorderStyle");
			this.uceBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			this.uceBorderStyle.Name = "uceBorderStyle";
			this.uceBorderStyle.ValueChanged += new System.EventHandler(this.uceBorderStyle_ValueChanged);
			// 
			// ultraLabel5
			// 
			resources.ApplyResources(this.ultraLabel5, "ultraLabel5");
			resources.ApplyResources(appearance45, "appearance45");
			this.ultraLabel5.Appearance = appearance45;
			this.ultraLabel5.Name = "ultraLabel5";
			// 
			// ultraGroupBox2
			// 
			resources.ApplyResources(this.ultraGroupBox2, "ultraGroupBox2");
			this.ultraGroupBox2.Controls.Add(this.ultraLabel7);
			this.ultraGroupBox2.Controls.Add(this.ultraLabel6);
			this.ultraGroupBox2.Controls.Add(this.chkShowMinMax);
			this.ultraGroupBox2.Controls.Add(this.chkUseOSThemes);
			this.ultraGroupBox2.Controls.Add(this.chkAutoScroll);
			this.ultraGroupBox2.Controls.Add(this.uceViewStyle);
			this.ultraGroupBox2.Controls.Add(this.uceScrollBarArrowStyle);
			this.ultraGroupBox2.Name = "ultraGroupBox2";
			// 
			// ultraLabel7
			// 
			resources.ApplyResources(this.ultraLabel7, "ultraLabel7");
			resources.ApplyResources(appearance46, "appearance46");
			this.ultraLabel7.Appearance = appearance46;
			this.ultraLabel7.Name = "ultraLabel7";
			// 
			// ultraLabel6
			// 
			resources.ApplyResources(this.ultraLabel6, "ultraLabel6");
			resources.ApplyResources(appearance47, "appearance47");
			this.ultraLabel6.Appearance = appearance47;
			this.ultraLabel6.Name = "ultraLabel6";
			// 
			// chkShowMinMax
			// 
			resources.ApplyResources(this.chkShowMinMax, "chkShowMinMax");
			this.chkShowMinMax.Name = "chkShowMinMax";
			this.chkShowMinMax.CheckedChanged += new System.EventHandler(this.checkbox_CheckedChanged);
			// 
			// chkUseOSThemes
			// 
			resources.ApplyResources(this.chkUseOSThemes, "chkUseOSThemes");
			this.chkUseOSThemes.Name = "chkUseOSThemes";
			this.chkUseOSThemes.CheckedChanged += new System.EventHandler(this.checkbox_CheckedChanged);
			// 
			// uceViewStyle
			// 
			resources.ApplyResources(this.uceViewStyle, "uceViewStyle");
			this.uceViewStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			this.uceViewStyle.Name = "uceViewStyle";
			this.uceViewStyle.ValueChanged += new System.EventHandler(this.uceViewStyle_ValueChanged);
			// 
			// uceScrollBarArrowStyle
			// 
			resources.ApplyResources(this.uceScrollBarArrowStyle, "uceScrollBarArrowStyle");
			this.uceScrollBarArrowStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			this.uceScrollBarArrowStyle.Name = "uceScrollBarArrowStyle";
			this.uceScrollBarArrowStyle.ValueChanged += new System.EventHandler(this.uceScrollBarArrowStyle_ValueChanged);
			// 
			// tableLayoutPanel1
			// 
			resources.ApplyResources(this.tableLayoutPanel1, "tableLayoutPanel1");
			this.tableLayoutPanel1.Controls.Add(this.ultraGroupBox2, 1, 0);
			this.tableLayoutPanel1.Controls.Add(this.ultraGroupBox1, 0, 0);
			this.tableLayoutPanel1.Name = "tableLayoutPanel1";
			// 
			// Form1
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.ultraPanel1);
			this.Controls.Add(this.tableLayoutPanel1);
			this.Controls.Add(this.ultraLabel1);
			this.Name = "Form1";
			this.ultraPanel1.ClientArea.ResumeLayout(false);
			this.ultraPanel1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox5)).EndInit();
			this.ultraGroupBox5.ResumeLayout(false);
			this.ultraGroupBox5.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.uceThumbBackGradientStyle)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpThumbBackColor2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpThumbBackColor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox4)).EndInit();
			this.ultraGroupBox4.ResumeLayout(false);
			this.ultraGroupBox4.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.uceHorizontalBackGradientStyle)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpHorizontalBackColor2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpHorizontalBackColor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox3)).EndInit();
			this.ultraGroupBox3.ResumeLayout(false);
			this.ultraGroupBox3.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.uceVerticalBackGradientStyle)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpVerticalBackColor2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpVerticalBackColor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.chkAutoScroll)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpBackColor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ucpBackColor2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.uceBackGradientStyle)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
			this.ultraGroupBox1.ResumeLayout(false);
			this.ultraGroupBox1.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.uceBorderStyle)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox2)).EndInit();
			this.ultraGroupBox2.ResumeLayout(false);
			this.ultraGroupBox2.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.chkShowMinMax)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.chkUseOSThemes)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.uceViewStyle)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.uceScrollBarArrowStyle)).EndInit();
			this.tableLayoutPanel1.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion
		#endregion
	}
}

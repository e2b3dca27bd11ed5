using System;
using System.Diagnostics.CodeAnalysis;
using System.ComponentModel;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinRadialMenu;
using Infragistics.Win.UltraWinTabControl;

namespace RadialMenu
{
	partial class Form1
	{
		private static readonly Assembly EmbeddedImagesAssembly = Assembly.GetExecutingAssembly();

		#region Dispose

		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
				components.Dispose();

			base.Dispose(disposing);
		}

		#endregion // Dispose

		#region Private Members

		private SplitContainer splitContainer1;
		private UltraTabControl ultraTabControl1;
		private UltraTabSharedControlsPage ultraTabSharedControlsPage1;
		private Infragistics.Win.Misc.UltraButton ultraButton_AddPage;
		private UltraRadialMenu ultraRadialMenu1;
		private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_SampleDescription;
		private SplitContainer splitContainer2;
		private Infragistics.Win.Misc.UltraButton ultraButton_Reset;
		#endregion // Private Members

		#region Components

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private IContainer components;

		#endregion // Components

		#region Methods

		[SuppressMessage("ReSharper", "RedundantAssignment")]
		[SuppressMessage("ReSharper", "JoinDeclarationAndInitializer")]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			Infragistics.Win.Appearance appearance = new Infragistics.Win.Appearance();
			RadialMenuTool radialMenuTool = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool1 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Color");
			RadialMenuColorTool radialMenuColorTool = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool("Fill Color", System.Drawing.Color.FromArgb(255, 235, 156));
			RadialMenuColorWellTool radialMenuColorWellTool = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 235, 156));
			RadialMenuColorWellTool radialMenuColorWellTool1 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 235, 156));
			RadialMenuColorWellTool radialMenuColorWellTool2 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 162, 164));
			RadialMenuColorWellTool radialMenuColorWellTool3 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(198, 239, 206));
			RadialMenuColorWellTool radialMenuColorWellTool4 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(197, 247, 255));
			RadialMenuColorWellTool radialMenuColorWellTool5 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White);
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			RadialMenuColorTool radialMenuColorTool1 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool("Font Color", System.Drawing.Color.Black);
			RadialMenuColorWellTool radialMenuColorWellTool6 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 144, 30));
			RadialMenuColorWellTool radialMenuColorWellTool7 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(192, 0, 0));
			RadialMenuColorWellTool radialMenuColorWellTool8 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green);
			RadialMenuColorWellTool radialMenuColorWellTool9 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 32, 96));
			RadialMenuColorWellTool radialMenuColorWellTool10 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black);
			RadialMenuColorWellTool radialMenuColorWellTool11 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black);
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			RadialMenuColorTool radialMenuColorTool2 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorTool("Highlight Color", System.Drawing.Color.Yellow);
			RadialMenuColorWellTool radialMenuColorWellTool12 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow);
			RadialMenuColorWellTool radialMenuColorWellTool13 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow);
			RadialMenuColorWellTool radialMenuColorWellTool14 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red);
			RadialMenuColorWellTool radialMenuColorWellTool15 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime);
			RadialMenuColorWellTool radialMenuColorWellTool16 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua);
			RadialMenuColorWellTool radialMenuColorWellTool17 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White);
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			RadialMenuFontListTool radialMenuFontListTool = new Infragistics.Win.UltraWinRadialMenu.RadialMenuFontListTool("Font Type");
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool2 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Bold");
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool3 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Bold");
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool4 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Underline");
			Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool5 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Italic");
			Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool6 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Bullet");
			Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool7 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Parent Center");
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool8 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Align Left");
			Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool9 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Center");
			Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool10 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Align Right");
			Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool11 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Indent");
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool12 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Indent More");
			Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool13 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Indent Less");
			Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool14 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Undo");
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool15 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Undo");
			Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool16 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Redo");
			Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool17 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Copy");
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool18 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Cut");
			Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool19 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Copy");
			Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuTool radialMenuTool20 = new Infragistics.Win.UltraWinRadialMenu.RadialMenuTool("Paste");
			Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance24 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericTool radialMenuNumericTool = new Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericTool("Font Size");
			Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericGaugeTool radialMenuNumericGaugeTool = new Infragistics.Win.UltraWinRadialMenu.RadialMenuNumericGaugeTool();
			Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark numericGaugeToolTickmark = new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(9);
			Infragistics.Win.Appearance appearance25 = new Infragistics.Win.Appearance();
			this.splitContainer1 = new System.Windows.Forms.SplitContainer();
			this.splitContainer2 = new System.Windows.Forms.SplitContainer();
			this.ultraButton_Reset = new Infragistics.Win.Misc.UltraButton();
			this.ultraButton_AddPage = new Infragistics.Win.Misc.UltraButton();
			this.ultraLabel_SampleDescription = new Infragistics.Win.Misc.UltraLabel();
			this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
			this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
			this.ultraRadialMenu1 = new Infragistics.Win.UltraWinRadialMenu.UltraRadialMenu(this.components);
			this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).BeginInit();
			this.splitContainer1.Panel1.SuspendLayout();
			this.splitContainer1.Panel2.SuspendLayout();
			this.splitContainer1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer2)).BeginInit();
			this.splitContainer2.Panel1.SuspendLayout();
			this.splitContainer2.Panel2.SuspendLayout();
			this.splitContainer2.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
			this.ultraTabControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraRadialMenu1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
			this.SuspendLayout();
			// 
			// splitContainer1
			// 
			resources.ApplyResources(this.splitContainer1, "splitContainer1");
			this.splitContainer1.Name = "splitContainer1";
			// 
			// splitContainer1.Panel1
			// 
			this.splitContainer1.Panel1.Controls.Add(this.splitContainer2);
			// 
			// splitContainer1.Panel2
			// 
			this.splitContainer1.Panel2.Controls.Add(this.ultraTabControl1);
			// 
			// splitContainer2
			// 
			resources.ApplyResources(this.splitContainer2, "splitContainer2");
			this.splitContainer2.Name = "splitContainer2";
			// 
			// splitContainer2.Panel1
			// 
			this.splitContainer2.Panel1.Controls.Add(this.ultraButton_Reset);
			this.splitContainer2.Panel1.Controls.Add(this.ultraButton_AddPage);
			// 
			// splitContainer2.Panel2
			// 
			this.splitContainer2.Panel2.Controls.Add(this.ultraLabel_SampleDescription);
			// 
			// ultraButton_Reset
			// 
			resources.ApplyResources(this.ultraButton_Reset, "ultraButton_Reset");
			this.ultraButton_Reset.Name = "ultraButton_Reset";
			this.ultraButton_Reset.Click += new System.EventHandler(this.UltraButtonResetClick);
			// 
			// ultraButton_AddPage
			// 
			resources.ApplyResources(this.ultraButton_AddPage, "ultraButton_AddPage");
			this.ultraButton_AddPage.Name = "ultraButton_AddPage";
			this.ultraButton_AddPage.Click += new System.EventHandler(this.UltraButtonAddPageClick);
			// 
			// ultraLabel_SampleDescription
			// 
			resources.ApplyResources(this.ultraLabel_SampleDescription, "ultraLabel_SampleDescription");
			this.ultraLabel_SampleDescription.Name = "ultraLabel_SampleDescription";
			// 
			// ultraTabControl1
			// 
			this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
			resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
			this.ultraTabControl1.Name = "ultraTabControl1";
			appearance.BackColor = System.Drawing.Color.Thistle;
			this.ultraTabControl1.SelectedTabAppearance = appearance;
			this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
			this.ultraTabControl1.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.UltraTabControl1SelectedTabChanged);
			// 
			// ultraTabSharedControlsPage1
			// 
			resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
			this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
			// 
			// radialMenuTool1
			// 
			radialMenuTool1.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.None;
			radialMenuTool1.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuTool1.Key = "Color";
			radialMenuTool1.LastToggledChildToolIndex = 1;
			radialMenuTool1.Text = "Font";
			// 
			// radialMenuColorTool
			// 
			radialMenuColorTool.Checkable = true;
			radialMenuColorTool.ChildToolDisplayStyle = Infragistics.Win.UltraWinRadialMenu.ChildToolDisplayStyle.Explicit;
			radialMenuColorTool.Color = System.Drawing.Color.FromArgb(255, 235, 156);
			radialMenuColorTool.Enabled = false;
			radialMenuColorTool.Key = "Fill Color";
			radialMenuColorTool.LastToggledChildToolIndex = 0;
			radialMenuColorTool.Text = "Fill";
			// 
			// radialMenuColorWellTool
			// 
			radialMenuColorWellTool.Checked = true;
			radialMenuColorWellTool.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool.Color = System.Drawing.Color.FromArgb(255, 235, 156);
			radialMenuColorWellTool.LastToggledChildToolIndex = 0;
			// 
			// radialMenuColorWellTool1
			// 
			radialMenuColorWellTool1.Checked = true;
			radialMenuColorWellTool1.Color = System.Drawing.Color.FromArgb(255, 235, 156);
			radialMenuColorWellTool.Tools.Add(radialMenuColorWellTool1);
			radialMenuColorWellTool.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow));
			radialMenuColorWellTool.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(172, 77, 37)));
			radialMenuColorWellTool.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(209, 98, 39)));
			radialMenuColorWellTool.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(235, 124, 35)));
			radialMenuColorWellTool.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 144, 30)));
			radialMenuColorWellTool.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 192, 0)));
			radialMenuColorWellTool.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 213, 95)));
			// 
			// radialMenuColorWellTool2
			// 
			radialMenuColorWellTool2.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool2.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool2.Color = System.Drawing.Color.FromArgb(246, 162, 164);
			radialMenuColorWellTool2.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool2.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 162, 164)));
			radialMenuColorWellTool2.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 198, 205)));
			radialMenuColorWellTool2.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(232, 21, 141)));
			radialMenuColorWellTool2.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Fuchsia));
			radialMenuColorWellTool2.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(99, 3, 49)));
			radialMenuColorWellTool2.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Maroon));
			radialMenuColorWellTool2.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(192, 0, 0)));
			radialMenuColorWellTool2.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red));
			// 
			// radialMenuColorWellTool3
			// 
			radialMenuColorWellTool3.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool3.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool3.Color = System.Drawing.Color.FromArgb(198, 239, 206);
			radialMenuColorWellTool3.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(198, 239, 206)));
			radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime));
			radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 66, 30)));
			radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
			radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
			radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green));
			radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 80)));
			radialMenuColorWellTool3.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(146, 208, 80)));
			// 
			// radialMenuColorWellTool4
			// 
			radialMenuColorWellTool4.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool4.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool4.Color = System.Drawing.Color.FromArgb(197, 247, 255);
			radialMenuColorWellTool4.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(197, 247, 255)));
			radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(112, 48, 160)));
			radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Purple));
			radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 32, 96)));
			radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Blue));
			radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 112, 192)));
			radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 240)));
			radialMenuColorWellTool4.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua));
			// 
			// radialMenuColorWellTool5
			// 
			radialMenuColorWellTool5.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool5.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool5.Color = System.Drawing.Color.White;
			radialMenuColorWellTool5.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White));
			radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black));
			radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(50, 50, 50)));
			radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(100, 100, 100)));
			radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(150, 150, 150)));
			radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(185, 185, 185)));
			radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(215, 215, 215)));
			radialMenuColorWellTool5.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(240, 240, 240)));
			radialMenuColorTool.Tools.Add(radialMenuColorWellTool);
			radialMenuColorTool.Tools.Add(radialMenuColorWellTool2);
			radialMenuColorTool.Tools.Add(radialMenuColorWellTool3);
			radialMenuColorTool.Tools.Add(radialMenuColorWellTool4);
			radialMenuColorTool.Tools.Add(radialMenuColorWellTool5);
			appearance2.Image = ((object)(resources.GetObject("appearance2.Image")));
			radialMenuColorTool.ToolSettings.Appearance = appearance2;
			radialMenuColorTool.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow;
			// 
			// radialMenuColorTool1
			// 
			radialMenuColorTool1.Checkable = true;
			radialMenuColorTool1.Checked = true;
			radialMenuColorTool1.ChildToolDisplayStyle = Infragistics.Win.UltraWinRadialMenu.ChildToolDisplayStyle.Explicit;
			radialMenuColorTool1.Color = System.Drawing.Color.Black;
			radialMenuColorTool1.Key = "Font Color";
			radialMenuColorTool1.LastToggledChildToolIndex = 4;
			radialMenuColorTool1.Text = "Font";
			// 
			// radialMenuColorWellTool6
			// 
			radialMenuColorWellTool6.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool6.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool6.Color = System.Drawing.Color.FromArgb(246, 144, 30);
			radialMenuColorWellTool6.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 144, 30)));
			radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 192, 0)));
			radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 213, 95)));
			radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 235, 156)));
			radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Yellow));
			radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(172, 77, 37)));
			radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(209, 98, 39)));
			radialMenuColorWellTool6.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(235, 124, 35)));
			// 
			// radialMenuColorWellTool7
			// 
			radialMenuColorWellTool7.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool7.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool7.Color = System.Drawing.Color.FromArgb(192, 0, 0);
			radialMenuColorWellTool7.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(192, 0, 0)));
			radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red));
			radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 162, 164)));
			radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 199, 206)));
			radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(232, 21, 141)));
			radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Fuchsia));
			radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(99, 3, 49)));
			radialMenuColorWellTool7.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Maroon));
			// 
			// radialMenuColorWellTool8
			// 
			radialMenuColorWellTool8.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool8.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool8.Color = System.Drawing.Color.Green;
			radialMenuColorWellTool8.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green));
			radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 80)));
			radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(146, 208, 80)));
			radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(198, 239, 206)));
			radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime));
			radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 66, 30)));
			radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
			radialMenuColorWellTool8.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
			// 
			// radialMenuColorWellTool9
			// 
			radialMenuColorWellTool9.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool9.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool9.Color = System.Drawing.Color.FromArgb(0, 32, 96);
			radialMenuColorWellTool9.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 32, 96)));
			radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Blue));
			radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 112, 192)));
			radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 240)));
			radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua));
			radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(197, 247, 255)));
			radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(112, 48, 160)));
			radialMenuColorWellTool9.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Purple));
			// 
			// radialMenuColorWellTool10
			// 
			radialMenuColorWellTool10.Checked = true;
			radialMenuColorWellTool10.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool10.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool10.Color = System.Drawing.Color.Black;
			radialMenuColorWellTool10.LastToggledChildToolIndex = 0;
			// 
			// radialMenuColorWellTool11
			// 
			radialMenuColorWellTool11.Checked = true;
			radialMenuColorWellTool11.Color = System.Drawing.Color.Black;
			radialMenuColorWellTool10.Tools.Add(radialMenuColorWellTool11);
			radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(50, 50, 50)));
			radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(100, 100, 100)));
			radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(150, 150, 150)));
			radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(185, 185, 185)));
			radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(215, 215, 215)));
			radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(240, 240, 240)));
			radialMenuColorWellTool10.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White));
			radialMenuColorTool1.Tools.Add(radialMenuColorWellTool6);
			radialMenuColorTool1.Tools.Add(radialMenuColorWellTool7);
			radialMenuColorTool1.Tools.Add(radialMenuColorWellTool8);
			radialMenuColorTool1.Tools.Add(radialMenuColorWellTool9);
			radialMenuColorTool1.Tools.Add(radialMenuColorWellTool10);
			appearance3.Image = ((object)(resources.GetObject("appearance3.Image")));
			radialMenuColorTool1.ToolSettings.Appearance = appearance3;
			radialMenuColorTool1.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow;
			// 
			// radialMenuColorTool2
			// 
			radialMenuColorTool2.Checkable = true;
			radialMenuColorTool2.ChildToolDisplayStyle = Infragistics.Win.UltraWinRadialMenu.ChildToolDisplayStyle.Explicit;
			radialMenuColorTool2.Color = System.Drawing.Color.Yellow;
			radialMenuColorTool2.Key = "Highlight Color";
			radialMenuColorTool2.LastToggledChildToolIndex = 0;
			radialMenuColorTool2.Text = "Highlight";
			// 
			// radialMenuColorWellTool12
			// 
			radialMenuColorWellTool12.Checked = true;
			radialMenuColorWellTool12.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool12.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool12.Color = System.Drawing.Color.Yellow;
			radialMenuColorWellTool12.LastToggledChildToolIndex = 0;
			// 
			// radialMenuColorWellTool13
			// 
			radialMenuColorWellTool13.Checked = true;
			radialMenuColorWellTool13.Color = System.Drawing.Color.Yellow;
			radialMenuColorWellTool12.Tools.Add(radialMenuColorWellTool13);
			radialMenuColorWellTool12.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(172, 77, 37)));
			radialMenuColorWellTool12.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(209, 98, 39)));
			radialMenuColorWellTool12.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(235, 124, 35)));
			radialMenuColorWellTool12.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 144, 30)));
			radialMenuColorWellTool12.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 192, 0)));
			radialMenuColorWellTool12.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 213, 95)));
			radialMenuColorWellTool12.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 235, 156)));
			// 
			// radialMenuColorWellTool14
			// 
			radialMenuColorWellTool14.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool14.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool14.Color = System.Drawing.Color.Red;
			radialMenuColorWellTool14.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool14.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Red));
			radialMenuColorWellTool14.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(246, 162, 164)));
			radialMenuColorWellTool14.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(255, 199, 206)));
			radialMenuColorWellTool14.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(232, 21, 141)));
			radialMenuColorWellTool14.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Fuchsia));
			radialMenuColorWellTool14.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(99, 3, 49)));
			radialMenuColorWellTool14.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Maroon));
			radialMenuColorWellTool14.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(192, 0, 0)));
			// 
			// radialMenuColorWellTool15
			// 
			radialMenuColorWellTool15.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool15.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool15.Color = System.Drawing.Color.Lime;
			radialMenuColorWellTool15.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Lime));
			radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 66, 30)));
			radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
			radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(29, 90, 45)));
			radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Green));
			radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 80)));
			radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(146, 208, 80)));
			radialMenuColorWellTool15.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(198, 239, 206)));
			// 
			// radialMenuColorWellTool16
			// 
			radialMenuColorWellTool16.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool16.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool16.Color = System.Drawing.Color.Aqua;
			radialMenuColorWellTool16.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Aqua));
			radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(197, 247, 255)));
			radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(112, 48, 160)));
			radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Purple));
			radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 32, 96)));
			radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Blue));
			radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 112, 192)));
			radialMenuColorWellTool16.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(0, 176, 240)));
			// 
			// radialMenuColorWellTool17
			// 
			radialMenuColorWellTool17.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuColorWellTool17.ChildToolRelativeOrigin = Infragistics.Win.UltraWinRadialMenu.ChildToolRelativeOrigin.ParentTool;
			radialMenuColorWellTool17.Color = System.Drawing.Color.White;
			radialMenuColorWellTool17.LastToggledChildToolIndex = 0;
			radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.White));
			radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.Black));
			radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(50, 50, 50)));
			radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(100, 100, 100)));
			radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(150, 150, 150)));
			radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(185, 185, 185)));
			radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(215, 215, 215)));
			radialMenuColorWellTool17.Tools.Add(new Infragistics.Win.UltraWinRadialMenu.RadialMenuColorWellTool(System.Drawing.Color.FromArgb(240, 240, 240)));
			radialMenuColorTool2.Tools.Add(radialMenuColorWellTool12);
			radialMenuColorTool2.Tools.Add(radialMenuColorWellTool14);
			radialMenuColorTool2.Tools.Add(radialMenuColorWellTool15);
			radialMenuColorTool2.Tools.Add(radialMenuColorWellTool16);
			radialMenuColorTool2.Tools.Add(radialMenuColorWellTool17);
			appearance4.Image = ((object)(resources.GetObject("appearance4.Image")));
			radialMenuColorTool2.ToolSettings.Appearance = appearance4;
			radialMenuColorTool2.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow;
			radialMenuTool1.Tools.Add(radialMenuColorTool);
			radialMenuTool1.Tools.Add(radialMenuColorTool1);
			radialMenuTool1.Tools.Add(radialMenuColorTool2);
			radialMenuTool1.ToolSettings.ColorToolReplaceableColor = System.Drawing.Color.Yellow;
			radialMenuTool1.UseAppearanceOfLastToggledChildTool = true;
			radialMenuTool1.UseToolTipTextOfLastToggledChildTool = true;
			radialMenuTool1.VisiblePosition = 0;
			// 
			// radialMenuFontListTool
			// 
			radialMenuFontListTool.Key = "Font Type";
			radialMenuFontListTool.Text = "Font Type";
			appearance5.Image = ((object)(resources.GetObject("appearance5.Image")));
			radialMenuFontListTool.ToolSettings.Appearance = appearance5;
			radialMenuFontListTool.VisiblePosition = 1;
			// 
			// radialMenuTool2
			// 
			radialMenuTool2.Checkable = true;
			radialMenuTool2.Key = "Bold";
			radialMenuTool2.Text = "Bold";
			// 
			// radialMenuTool3
			// 
			radialMenuTool3.Checkable = true;
			radialMenuTool3.Key = "Bold";
			radialMenuTool3.Text = "Bold";
			appearance6.Image = ((object)(resources.GetObject("appearance6.Image")));
			radialMenuTool3.ToolSettings.Appearance = appearance6;
			radialMenuTool3.VisiblePosition = 0;
			// 
			// radialMenuTool4
			// 
			radialMenuTool4.Checkable = true;
			radialMenuTool4.Key = "Underline";
			radialMenuTool4.Text = "Underline";
			appearance7.Image = ((object)(resources.GetObject("appearance7.Image")));
			radialMenuTool4.ToolSettings.Appearance = appearance7;
			radialMenuTool4.VisiblePosition = 7;
			// 
			// radialMenuTool5
			// 
			radialMenuTool5.Checkable = true;
			radialMenuTool5.Key = "Italic";
			radialMenuTool5.Text = "Italic";
			appearance8.Image = ((object)(resources.GetObject("appearance8.Image")));
			radialMenuTool5.ToolSettings.Appearance = appearance8;
			radialMenuTool5.VisiblePosition = 1;
			radialMenuTool2.Tools.Add(radialMenuTool3);
			radialMenuTool2.Tools.Add(radialMenuTool4);
			radialMenuTool2.Tools.Add(radialMenuTool5);
			appearance9.Image = ((object)(resources.GetObject("appearance9.Image")));
			radialMenuTool2.ToolSettings.Appearance = appearance9;
			radialMenuTool2.VisiblePosition = 2;
			// 
			// radialMenuTool6
			// 
			radialMenuTool6.Checkable = true;
			radialMenuTool6.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.AlwaysOn;
			radialMenuTool6.Key = "Bullet";
			radialMenuTool6.Text = "Bullet";
			appearance10.Image = ((object)(resources.GetObject("appearance10.Image")));
			radialMenuTool6.ToolSettings.Appearance = appearance10;
			radialMenuTool6.VisiblePosition = 3;
			// 
			// radialMenuTool7
			// 
			radialMenuTool7.Checkable = true;
			radialMenuTool7.ChildToolCheckBehavior = Infragistics.Win.UltraWinRadialMenu.ChildToolCheckBehavior.None;
			radialMenuTool7.Key = "Parent Center";
			radialMenuTool7.Text = "Center";
			// 
			// radialMenuTool8
			// 
			radialMenuTool8.Checkable = true;
			radialMenuTool8.Key = "Align Left";
			radialMenuTool8.Text = "Align Left";
			appearance11.Image = ((object)(resources.GetObject("appearance11.Image")));
			radialMenuTool8.ToolSettings.Appearance = appearance11;
			radialMenuTool8.VisiblePosition = 7;
			// 
			// radialMenuTool9
			// 
			radialMenuTool9.Checkable = true;
			radialMenuTool9.Key = "Center";
			radialMenuTool9.Text = "Center";
			appearance12.Image = ((object)(resources.GetObject("appearance12.Image")));
			radialMenuTool9.ToolSettings.Appearance = appearance12;
			radialMenuTool9.VisiblePosition = 0;
			// 
			// radialMenuTool10
			// 
			radialMenuTool10.Checkable = true;
			radialMenuTool10.Key = "Align Right";
			radialMenuTool10.Text = "Align Right";
			appearance13.Image = ((object)(resources.GetObject("appearance13.Image")));
			radialMenuTool10.ToolSettings.Appearance = appearance13;
			radialMenuTool10.VisiblePosition = 1;
			// 
			// radialMenuTool11
			// 
			radialMenuTool11.Key = "Indent";
			radialMenuTool11.Text = "Indent";
			// 
			// radialMenuTool12
			// 
			radialMenuTool12.Key = "Indent More";
			radialMenuTool12.Text = "Indent More";
			appearance14.Image = ((object)(resources.GetObject("appearance14.Image")));
			radialMenuTool12.ToolSettings.Appearance = appearance14;
			radialMenuTool12.VisiblePosition = 1;
			// 
			// radialMenuTool13
			// 
			radialMenuTool13.Key = "Indent Less";
			radialMenuTool13.Text = "Indent Less";
			appearance15.Image = ((object)(resources.GetObject("appearance15.Image")));
			radialMenuTool13.ToolSettings.Appearance = appearance15;
			radialMenuTool13.VisiblePosition = 2;
			radialMenuTool11.Tools.Add(radialMenuTool12);
			radialMenuTool11.Tools.Add(radialMenuTool13);
			appearance16.Image = ((object)(resources.GetObject("appearance16.Image")));
			radialMenuTool11.ToolSettings.Appearance = appearance16;
			radialMenuTool11.VisiblePosition = 2;
			radialMenuTool7.Tools.Add(radialMenuTool8);
			radialMenuTool7.Tools.Add(radialMenuTool9);
			radialMenuTool7.Tools.Add(radialMenuTool10);
			radialMenuTool7.Tools.Add(radialMenuTool11);
			appearance17.Image = ((object)(resources.GetObject("appearance17.Image")));
			radialMenuTool7.ToolSettings.Appearance = appearance17;
			radialMenuTool7.VisiblePosition = 4;
			// 
			// radialMenuTool14
			// 
			radialMenuTool14.Key = "Undo";
			radialMenuTool14.Text = "Undo";
			// 
			// radialMenuTool15
			// 
			radialMenuTool15.Key = "Undo";
			radialMenuTool15.Text = "Undo";
			appearance18.Image = ((object)(resources.GetObject("appearance18.Image")));
			radialMenuTool15.ToolSettings.Appearance = appearance18;
			radialMenuTool15.VisiblePosition = 0;
			// 
			// radialMenuTool16
			// 
			radialMenuTool16.Key = "Redo";
			radialMenuTool16.Text = "Redo";
			appearance19.Image = ((object)(resources.GetObject("appearance19.Image")));
			radialMenuTool16.ToolSettings.Appearance = appearance19;
			radialMenuTool16.VisiblePosition = 1;
			radialMenuTool14.Tools.Add(radialMenuTool15);
			radialMenuTool14.Tools.Add(radialMenuTool16);
			appearance20.Image = ((object)(resources.GetObject("appearance20.Image")));
			radialMenuTool14.ToolSettings.Appearance = appearance20;
			radialMenuTool14.VisiblePosition = 5;
			// 
			// radialMenuTool17
			// 
			radialMenuTool17.Key = "Copy";
			radialMenuTool17.Text = "Copy";
			// 
			// radialMenuTool18
			// 
			radialMenuTool18.Key = "Cut";
			radialMenuTool18.Text = "Cut";
			appearance21.Image = ((object)(resources.GetObject("appearance21.Image")));
			radialMenuTool18.ToolSettings.Appearance = appearance21;
			radialMenuTool18.VisiblePosition = 7;
			// 
			// radialMenuTool19
			// 
			radialMenuTool19.Key = "Copy";
			radialMenuTool19.Text = "Copy";
			appearance22.Image = ((object)(resources.GetObject("appearance22.Image")));
			radialMenuTool19.ToolSettings.Appearance = appearance22;
			radialMenuTool19.VisiblePosition = 0;
			// 
			// radialMenuTool20
			// 
			radialMenuTool20.Key = "Paste";
			radialMenuTool20.Text = "Paste";
			appearance23.Image = ((object)(resources.GetObject("appearance23.Image")));
			radialMenuTool20.ToolSettings.Appearance = appearance23;
			radialMenuTool20.VisiblePosition = 1;
			radialMenuTool17.Tools.Add(radialMenuTool18);
			radialMenuTool17.Tools.Add(radialMenuTool19);
			radialMenuTool17.Tools.Add(radialMenuTool20);
			appearance24.Image = ((object)(resources.GetObject("appearance24.Image")));
			radialMenuTool17.ToolSettings.Appearance = appearance24;
			radialMenuTool17.VisiblePosition = 6;
			// 
			// radialMenuNumericTool
			// 
			radialMenuNumericTool.Key = "Font Size";
			radialMenuNumericTool.Text = "Font Size";
			// 
			// numericGaugeToolTickmark
			// 
			numericGaugeToolTickmark.ShowLabel = false;
			numericGaugeToolTickmark.Value = 9;
			// 
			// radialMenuNumericGaugeTool
			// 
			radialMenuNumericGaugeTool.Tickmarks.Add(numericGaugeToolTickmark);
			radialMenuNumericGaugeTool.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(9));
			radialMenuNumericGaugeTool.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(11));
			radialMenuNumericGaugeTool.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(13));
			radialMenuNumericGaugeTool.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(16));
			radialMenuNumericGaugeTool.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(20));
			radialMenuNumericGaugeTool.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(26));
			radialMenuNumericGaugeTool.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(36));
			radialMenuNumericGaugeTool.Tickmarks.Add(new Infragistics.Win.UltraWinRadialMenu.NumericGaugeToolTickmark(72));
			radialMenuNumericTool.Tools.Add(radialMenuNumericGaugeTool);
			appearance25.Image = ((object)(resources.GetObject("appearance25.Image")));
			radialMenuNumericTool.ToolSettings.Appearance = appearance25;
			radialMenuNumericTool.Value = 9;
			radialMenuNumericTool.VisiblePosition = 7;
			radialMenuTool.Tools.Add(radialMenuTool1);
			radialMenuTool.Tools.Add(radialMenuFontListTool);
			radialMenuTool.Tools.Add(radialMenuTool2);
			radialMenuTool.Tools.Add(radialMenuTool6);
			radialMenuTool.Tools.Add(radialMenuTool7);
			radialMenuTool.Tools.Add(radialMenuTool14);
			radialMenuTool.Tools.Add(radialMenuTool17);
			radialMenuTool.Tools.Add(radialMenuNumericTool);
			this.ultraRadialMenu1.CenterTool = radialMenuTool;
			this.ultraRadialMenu1.ImageTransparentColor = System.Drawing.Color.Magenta;
			this.ultraRadialMenu1.OwningControl = this;
			this.ultraRadialMenu1.CenterButtonClick += new System.EventHandler<Infragistics.Win.UltraWinRadialMenu.CenterButtonClickEventArgs>(this.UltraRadialMenu1CenterButtonClick);
			this.ultraRadialMenu1.ToolCheckedChanging += new System.EventHandler<Infragistics.Win.UltraWinRadialMenu.RadialMenuToolCheckedChangingEventArgs>(this.UltraRadialMenu1ToolCheckedChanging);
			this.ultraRadialMenu1.ToolCheckedChanged += new System.EventHandler<Infragistics.Win.UltraWinRadialMenu.RadialMenuToolCheckedChangedEventArgs>(this.UltraRadialMenu1ToolCheckedChanged);
			this.ultraRadialMenu1.ToolClick += new System.EventHandler<Infragistics.Win.UltraWinRadialMenu.RadialMenuToolClickEventArgs>(this.UltraRadialMenu1ToolClick);
			this.ultraRadialMenu1.ToolValueChanged += new System.EventHandler<Infragistics.Win.UltraWinRadialMenu.RadialMenuToolValueChangedEventArgs>(this.UltraRadialMenu1ToolValueChanged);
			this.ultraRadialMenu1.ListToolSelectedValueChanged += new System.EventHandler<Infragistics.Win.UltraWinRadialMenu.RadialMenuListToolSelectedValueChangedEventArgs>(this.UltraRadialMenu1ListToolSelectedValueChanged);
			this.ultraRadialMenu1.ListToolSelectedValueCommitted += new System.EventHandler<Infragistics.Win.UltraWinRadialMenu.RadialMenuListToolSelectedValueCommittedEventArgs>(this.UltraRadialMenu1ListToolSelectedValueCommitted);
			// 
			// ultraTouchProvider1
			// 
			this.ultraTouchProvider1.ContainingControl = this;
			// 
			// Form1
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.splitContainer1);
			this.Name = "Form1";
			this.Load += new System.EventHandler(this.Form1Load);
			this.Move += new System.EventHandler(this.Form1Move);
			this.Resize += new System.EventHandler(this.Form1Resize);
			this.splitContainer1.Panel1.ResumeLayout(false);
			this.splitContainer1.Panel2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).EndInit();
			this.splitContainer1.ResumeLayout(false);
			this.splitContainer2.Panel1.ResumeLayout(false);
			this.splitContainer2.Panel2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer2)).EndInit();
			this.splitContainer2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
			this.ultraTabControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraRadialMenu1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
			this.ResumeLayout(false);
		}

		#endregion // Methods
	}
}

#region Using directives

using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;

using Infragistics.Win.UltraWinForm;


#endregion

namespace UltraFormManagerBasicFeatures_CS
{
	public class Form1 : System.Windows.Forms.Form
	{
		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		#region Helper Methods

		private Infragistics.Win.AppearanceBase RetrieveCaptionBorderAppearance(int index, out String description)
		{
			switch (index)
			{
				case 0:
					description = rm.GetString("DescriptionCaptionAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionAreaAppearance;
				case 1:
					description = rm.GetString("DescriptionCaptionActiveAreaAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionAreaActiveAppearance;
				case 2:
					description = rm.GetString("DescriptionFormBorderAppearance");
					return this.ultraFormManager1.FormStyleSettings.FormBorderAppearance;
				default:
					description = rm.GetString("DescriptionDefault");
					return null;
			}
		}

		private Infragistics.Win.AppearanceBase RetrieveCaptionBtnsAppearances(int index, out String description)
		{
			switch (index)
			{
				case 0:
					description = rm.GetString("DescriptionCloseBtnAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance;
				case 1:
					description = rm.GetString("DescriptionCloseBtnHotTrackAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.HotTrackAppearance;
				case 2:
					description = rm.GetString("DescriptionCloseBtnPressedAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.PressedAppearance;
				case 3:
					description = rm.GetString("DescriptionMaxBtnAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MaximizeButtonAppearances.Appearance;
				case 4:
					description = rm.GetString("DescriptionMaxBtnHotTrackAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MaximizeButtonAppearances.HotTrackAppearance;
				case 5:
					description = rm.GetString("DescriptionMaxBtnPressedAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MaximizeButtonAppearances.PressedAppearance;
				case 6:
					description = rm.GetString("DescriptionMinBtnAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MinimizeButtonAppearances.Appearance;
				case 7:
					description = rm.GetString("DescriptionMinBtnHotTrackAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MinimizeButtonAppearances.HotTrackAppearance;
				case 8:
					description = rm.GetString("DescriptionMinBtnPressedAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MinimizeButtonAppearances.PressedAppearance;
				case 9:
					description = rm.GetString("DescriptionResBtnAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.RestoreButtonAppearances.Appearance;
				case 10:
					description = rm.GetString("DescriptionResBtnHotTrackAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.RestoreButtonAppearances.HotTrackAppearance;
				case 11:
					description = rm.GetString("DescriptionResBtnPressedAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.RestoreButtonAppearances.PressedAppearance;
				case 12:
					description = rm.GetString("DescriptionDefBtnsAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.DefaultButtonAppearances.Appearance;
				case 13:
					description = rm.GetString("DescriptionDefBtnsHotTrackAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.DefaultButtonAppearances.HotTrackAppearance;
				case 14:
					description = rm.GetString("DescriptionDefBtnsPressedAppearance");
					return this.ultraFormManager1.FormStyleSettings.CaptionButtonsAppearances.DefaultButtonAppearances.PressedAppearance;
				default:
					description = rm.GetString("DescriptionDefault");
					return null;
			}
		}

		#endregion Helper Methods

		#region Events

		// Handle the Form's Load event to data bind the UltraComboEditors to
		// their enum value sources.
		private void Form1_Load(object sender, EventArgs e)
		{
			cmbFrmDisplayStyle.DataSource = Enum.GetValues(typeof(Infragistics.Win.UltraWinToolbars.FormDisplayStyle));
			cmbStyle.DataSource = Enum.GetValues(typeof(Infragistics.Win.UltraWinForm.UltraFormStyle));
			
			cmbFrmDisplayStyle.SelectedIndex = 0;
			cmbStyle.SelectedIndex = 0;

			cmbCaptionAreaApp.Items.Add(rm.GetString("CaptionAreaAppearance"));
			cmbCaptionAreaApp.Items.Add(rm.GetString("CaptionActiveAreaAppearance"));
			cmbCaptionAreaApp.Items.Add(rm.GetString("BorderAppearance"));
			cmbCaptionAreaApp.SelectedIndex = 0;
			
			cmbCaptionBtnApp.Items.Add(rm.GetString("CloseButtonAppearance"));
			cmbCaptionBtnApp.Items.Add(rm.GetString("CloseButtonHotTrackAppearance"));
			cmbCaptionBtnApp.Items.Add(rm.GetString("CloseButtonPressedAppearance"));

			cmbCaptionBtnApp.Items.Add(rm.GetString("MaximizeButtonAppearance"));
			cmbCaptionBtnApp.Items.Add(rm.GetString("MaximizeButtonHotTrackAppearance"));
			cmbCaptionBtnApp.Items.Add(rm.GetString("MaximizeButtonPressedAppearance"));

			cmbCaptionBtnApp.Items.Add(rm.GetString("MinimizeButtonAppearance"));
			cmbCaptionBtnApp.Items.Add(rm.GetString("MinimizeButtonHotTrackAppearance"));
			cmbCaptionBtnApp.Items.Add(rm.GetString("MinimizeButtonPressedAppearance"));

			cmbCaptionBtnApp.Items.Add(rm.GetString("RestoreButtonAppearance"));
			cmbCaptionBtnApp.Items.Add(rm.GetString("RestoreButtonHotTrackAppearance"));
			cmbCaptionBtnApp.Items.Add(rm.GetString("RestoreButtonPressedAppearance"));

			cmbCaptionBtnApp.Items.Add(rm.GetString("DefaultButtonAppearance"));
			cmbCaptionBtnApp.Items.Add(rm.GetString("DefaultButtonHotTrackAppearance"));
			cmbCaptionBtnApp.Items.Add(rm.GetString("DefaultButtonPressedAppearance"));

			cmbCaptionBtnApp.SelectedIndex = 0;
			
		}
					
		// Handle the UltraComboEditor's ValueChanged for the cmbCaptionAreaApp instance.
		private void cmbCaptionAreaApp_ValueChanged(object sender, EventArgs e)
		{
			string description;
			Infragistics.Win.UltraWinEditors.UltraComboEditor combo = (Infragistics.Win.UltraWinEditors.UltraComboEditor)sender;

			this.pgCaptionAreaApp.SelectedObject = this.RetrieveCaptionBorderAppearance(combo.SelectedIndex, out description);

			this.lblCaptionAreaAppearance.Text = description;
		}

		// Handle the UltraComboEditor's ValueChanged for the cmbCaptionBtnApp instance.
		private void cmbCaptionBtnApp_ValueChanged(object sender, EventArgs e)
		{
			string description;
			Infragistics.Win.UltraWinEditors.UltraComboEditor combo = (Infragistics.Win.UltraWinEditors.UltraComboEditor)sender;

			this.pgCaptionBtnApp.SelectedObject = this.RetrieveCaptionBtnsAppearances(combo.SelectedIndex, out description);

			this.lblBtnAppearanceDescription.Text = description;
		}

		// Handle the UltraComboEditor's ValueChanged for the cmbFrmDisplayStyle instance.
		private void cmbFrmDisplayStyle_ValueChanged(object sender, EventArgs e)
		{
			Infragistics.Win.UltraWinEditors.UltraComboEditor combo = (Infragistics.Win.UltraWinEditors.UltraComboEditor)sender;

			this.ultraFormManager1.FormStyleSettings.FormDisplayStyle =
				(Infragistics.Win.UltraWinToolbars.FormDisplayStyle)combo.SelectedItem.DataValue;
		}

		// Handle the UltraComboEditor's ValueChanged for the cmbStyle instance.
		private void cmbStyle_ValueChanged(object sender, EventArgs e)
		{
			Infragistics.Win.UltraWinEditors.UltraComboEditor combo = (Infragistics.Win.UltraWinEditors.UltraComboEditor)sender;

			this.ultraFormManager1.FormStyleSettings.Style = 
				(Infragistics.Win.UltraWinForm.UltraFormStyle)combo.SelectedItem.DataValue;
		}

		#endregion Events

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
			this.Form1_Fill_Panel = new Infragistics.Win.Misc.UltraPanel();
			this.ultraLabel9 = new Infragistics.Win.Misc.UltraLabel();
			this.panel1 = new System.Windows.Forms.Panel();
			this.cmbStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.cmbFrmDisplayStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraLabel8 = new Infragistics.Win.Misc.UltraLabel();
			this.ultraLabel7 = new Infragistics.Win.Misc.UltraLabel();
			this.ultraGroupBox2 = new Infragistics.Win.Misc.UltraGroupBox();
			this.pgCaptionBtnApp = new System.Windows.Forms.PropertyGrid();
			this.lblBtnAppearanceDescription = new Infragistics.Win.Misc.UltraLabel();
			this.cmbCaptionBtnApp = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
			this.pgCaptionAreaApp = new System.Windows.Forms.PropertyGrid();
			this.lblCaptionAreaAppearance = new Infragistics.Win.Misc.UltraLabel();
			this.cmbCaptionAreaApp = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this._Form1_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._Form1_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._Form1_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._Form1_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
			this.Form1_Fill_Panel.ClientArea.SuspendLayout();
			this.Form1_Fill_Panel.SuspendLayout();
			this.panel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbStyle)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbFrmDisplayStyle)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox2)).BeginInit();
			this.ultraGroupBox2.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbCaptionBtnApp)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
			this.ultraGroupBox1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbCaptionAreaApp)).BeginInit();
			this.SuspendLayout();
			// 
			// ultraFormManager1
			// 
			this.ultraFormManager1.Form = this;
			// 
			// Form1_Fill_Panel
			// 
			// 
			// Form1_Fill_Panel.ClientArea
			// 
			this.Form1_Fill_Panel.ClientArea.Controls.Add(this.ultraLabel9);
			this.Form1_Fill_Panel.ClientArea.Controls.Add(this.panel1);
			this.Form1_Fill_Panel.ClientArea.Controls.Add(this.ultraGroupBox2);
			this.Form1_Fill_Panel.ClientArea.Controls.Add(this.ultraGroupBox1);
			this.Form1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
			resources.ApplyResources(this.Form1_Fill_Panel, "Form1_Fill_Panel");
			this.Form1_Fill_Panel.Name = "Form1_Fill_Panel";
			// 
			// ultraLabel9
			// 
			appearance3.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(appearance3.FontData, "appearance3.FontData");
			resources.ApplyResources(appearance3, "appearance3");
			appearance3.ForceApplyResources = "FontData|";
			this.ultraLabel9.Appearance = appearance3;
			resources.ApplyResources(this.ultraLabel9, "ultraLabel9");
			this.ultraLabel9.Name = "ultraLabel9";
			// 
			// panel1
			// 
			this.panel1.BackColor = System.Drawing.Color.Gainsboro;
			this.panel1.Controls.Add(this.cmbStyle);
			this.panel1.Controls.Add(this.cmbFrmDisplayStyle);
			this.panel1.Controls.Add(this.ultraLabel8);
			this.panel1.Controls.Add(this.ultraLabel7);
			resources.ApplyResources(this.panel1, "panel1");
			this.panel1.Name = "panel1";
			// 
			// cmbStyle
			// 
			this.cmbStyle.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.Default;
			this.cmbStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			resources.ApplyResources(this.cmbStyle, "cmbStyle");
			this.cmbStyle.Name = "cmbStyle";
			this.cmbStyle.ValueChanged += new System.EventHandler(this.cmbStyle_ValueChanged);
			// 
			// cmbFrmDisplayStyle
			// 
			this.cmbFrmDisplayStyle.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.Default;
			this.cmbFrmDisplayStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			resources.ApplyResources(this.cmbFrmDisplayStyle, "cmbFrmDisplayStyle");
			this.cmbFrmDisplayStyle.Name = "cmbFrmDisplayStyle";
			this.cmbFrmDisplayStyle.ValueChanged += new System.EventHandler(this.cmbFrmDisplayStyle_ValueChanged);
			// 
			// ultraLabel8
			// 
			resources.ApplyResources(this.ultraLabel8, "ultraLabel8");
			this.ultraLabel8.Name = "ultraLabel8";
			// 
			// ultraLabel7
			// 
			resources.ApplyResources(this.ultraLabel7, "ultraLabel7");
			this.ultraLabel7.Name = "ultraLabel7";
			// 
			// ultraGroupBox2
			// 
			this.ultraGroupBox2.Controls.Add(this.pgCaptionBtnApp);
			this.ultraGroupBox2.Controls.Add(this.lblBtnAppearanceDescription);
			this.ultraGroupBox2.Controls.Add(this.cmbCaptionBtnApp);
			resources.ApplyResources(this.ultraGroupBox2, "ultraGroupBox2");
			this.ultraGroupBox2.Name = "ultraGroupBox2";
			// 
			// pgCaptionBtnApp
			// 
			this.pgCaptionBtnApp.BackColor = System.Drawing.Color.White;
			resources.ApplyResources(this.pgCaptionBtnApp, "pgCaptionBtnApp");
			this.pgCaptionBtnApp.HelpBackColor = System.Drawing.Color.White;
			this.pgCaptionBtnApp.Name = "pgCaptionBtnApp";
			// 
			// lblBtnAppearanceDescription
			// 
			resources.ApplyResources(this.lblBtnAppearanceDescription, "lblBtnAppearanceDescription");
			this.lblBtnAppearanceDescription.Name = "lblBtnAppearanceDescription";
			// 
			// cmbCaptionBtnApp
			// 
			this.cmbCaptionBtnApp.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.Default;
			this.cmbCaptionBtnApp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			resources.ApplyResources(this.cmbCaptionBtnApp, "cmbCaptionBtnApp");
			this.cmbCaptionBtnApp.Name = "cmbCaptionBtnApp";
			this.cmbCaptionBtnApp.ValueChanged += new System.EventHandler(this.cmbCaptionBtnApp_ValueChanged);
			// 
			// ultraGroupBox1
			// 
			this.ultraGroupBox1.Controls.Add(this.pgCaptionAreaApp);
			this.ultraGroupBox1.Controls.Add(this.lblCaptionAreaAppearance);
			this.ultraGroupBox1.Controls.Add(this.cmbCaptionAreaApp);
			resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
			this.ultraGroupBox1.Name = "ultraGroupBox1";
			// 
			// pgCaptionAreaApp
			// 
			this.pgCaptionAreaApp.BackColor = System.Drawing.Color.White;
			resources.ApplyResources(this.pgCaptionAreaApp, "pgCaptionAreaApp");
			this.pgCaptionAreaApp.HelpBackColor = System.Drawing.Color.White;
			this.pgCaptionAreaApp.Name = "pgCaptionAreaApp";
			// 
			// lblCaptionAreaAppearance
			// 
			resources.ApplyResources(this.lblCaptionAreaAppearance, "lblCaptionAreaAppearance");
			this.lblCaptionAreaAppearance.Name = "lblCaptionAreaAppearance";
			// 
			// cmbCaptionAreaApp
			// 
			this.cmbCaptionAreaApp.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.Default;
			this.cmbCaptionAreaApp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			resources.ApplyResources(this.cmbCaptionAreaApp, "cmbCaptionAreaApp");
			this.cmbCaptionAreaApp.Name = "cmbCaptionAreaApp";
			this.cmbCaptionAreaApp.ValueChanged += new System.EventHandler(this.cmbCaptionAreaApp_ValueChanged);
			// 
			// _Form1_UltraFormManager_Dock_Area_Left
			// 
			this._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
			this._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
			this._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			this._Form1_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
			this._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 4;
			resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left");
			this._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left";
			// 
			// _Form1_UltraFormManager_Dock_Area_Right
			// 
			this._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
			this._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
			this._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			this._Form1_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
			this._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 4;
			resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right");
			this._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right";
			// 
			// _Form1_UltraFormManager_Dock_Area_Top
			// 
			this._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
			this._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
			this._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			this._Form1_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
			resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top");
			this._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top";
			// 
			// _Form1_UltraFormManager_Dock_Area_Bottom
			// 
			this._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
			this._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
			this._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			this._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
			this._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 4;
			resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom");
			this._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom";
			// 
			// Form1
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = System.Drawing.Color.White;
			this.Controls.Add(this.Form1_Fill_Panel);
			this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Left);
			this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Right);
			this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Top);
			this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Bottom);
			this.Name = "Form1";
			this.TopMost = true;
			this.Load += new System.EventHandler(this.Form1_Load);
			((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
			this.Form1_Fill_Panel.ClientArea.ResumeLayout(false);
			this.Form1_Fill_Panel.ResumeLayout(false);
			this.panel1.ResumeLayout(false);
			this.panel1.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbStyle)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbFrmDisplayStyle)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox2)).EndInit();
			this.ultraGroupBox2.ResumeLayout(false);
			this.ultraGroupBox2.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbCaptionBtnApp)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
			this.ultraGroupBox1.ResumeLayout(false);
			this.ultraGroupBox1.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbCaptionAreaApp)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion
		private System.ComponentModel.IContainer components;
		private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
		private Infragistics.Win.Misc.UltraPanel Form1_Fill_Panel;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Left;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Right;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Top;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Bottom;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbCaptionAreaApp;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbCaptionBtnApp;
		private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
		private System.Windows.Forms.PropertyGrid pgCaptionAreaApp;
		private System.Windows.Forms.PropertyGrid pgCaptionBtnApp;
		private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox2;
		private Infragistics.Win.Misc.UltraLabel lblBtnAppearanceDescription;
		private Infragistics.Win.Misc.UltraLabel lblCaptionAreaAppearance;
		private System.Windows.Forms.Panel panel1;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbStyle;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbFrmDisplayStyle;
		private Infragistics.Win.Misc.UltraLabel ultraLabel8;
		private Infragistics.Win.Misc.UltraLabel ultraLabel7;
		private Infragistics.Win.Misc.UltraLabel ultraLabel9;

		System.Resources.ResourceManager rm = UltraFormManagerBasicFeatures_CS.Properties.Resources.ResourceManager;

	}
}

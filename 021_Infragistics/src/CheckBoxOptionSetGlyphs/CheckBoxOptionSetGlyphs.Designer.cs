using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Drawing;
using System.ComponentModel;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Extension;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.Samples;

namespace CheckBoxOptionSetGlyphs
{
    /// <summary>
    /// Summary description for CheckBoxOptionSetGlyphs.
    /// </summary>
    public class CheckBoxOptionSetGlyphs : Form
    {
        private CheckBoxGlyphSettings _checkBoxGlyphSettings;
        private RadioButtonGlyphSettings _radioButtonGlyphSettings;

        public CheckBoxOptionSetGlyphs()
        {
			InitializeComponent();
			Load += this.Form1Load;
			#pragma warning disable 0618
			  this.chk1.StyleLibraryName = "None";
			  this.chk2.StyleLibraryName = "None";
			  this.chk3.StyleLibraryName = "None";
			  this.ultraOptionSet1.StyleLibraryName = "None";
			  #pragma warning restore 0618
		}


		private void Form1Load(object sender, EventArgs e)
		{
			//------------BEGIN CODE VIEWER
            InitializeForm();
            //------------END CODE VIEWER
			//------------BEGIN CODE SAMPLE
			InitializeUi();
			//------------END CODE SAMPLE
		}

		private void OnCheckState_Changed(object sender, System.EventArgs e)
		{
			var checkBox = sender as UltraCheckEditor;
			if (checkBox == null)
			{
				return;
			}
			switch (checkBox.CheckState)
			{
				case CheckState.Checked:
					checkBox.Text = Properties.Resources.Checked;
					break;
				case CheckState.Indeterminate:
					checkBox.Text = Properties.Resources.Indeterminate;
					break;
				case CheckState.Unchecked:
					checkBox.Text = Properties.Resources.Unchecked;
					break;
				default:
					break;
			}
		}

		private void OnGlyphStyle_ValueChanged(object sender, System.EventArgs e)
		{
			var comboEditor = sender as UltraComboEditor;
			if (comboEditor == null)
			{
				return;
			}
			int index = comboEditor.SelectedIndex;
			var themes = DefaultableBoolean.False;
			GlyphInfoBase checkBoxGlyphInfo = UIElementDrawParams.StandardCheckBoxGlyphInfo;
			GlyphInfoBase radioButtonGlyphInfo = UIElementDrawParams.StandardRadioButtonGlyphInfo;
			var useStyleLibrary = true;
			switch (index)
			{
				// standard glyphs with OS themes
				case 0:
					themes = DefaultableBoolean.True;
					checkBoxGlyphInfo = null;
					radioButtonGlyphInfo = null;
					useStyleLibrary = false;
					break;
				// standard classic gylphs
				case 1:
					checkBoxGlyphInfo = null;
					radioButtonGlyphInfo = null;
					useStyleLibrary = false;
					break;
				// Office 2007 gylphs
				case 2:
					checkBoxGlyphInfo = UIElementDrawParams.Office2007CheckBoxGlyphInfo;
					radioButtonGlyphInfo = UIElementDrawParams.Office2007RadioButtonGlyphInfo;
					break;
				// custom glyph
				case 3:
					checkBoxGlyphInfo = this.CheckBoxGlyphSettings.ToGlyphInfo();
					radioButtonGlyphInfo = this.RadioButtonGlyphSettings.ToGlyphInfo();
					break;
			
			}

			this.ultraTabControl1.Enabled = index == 3;

			// apply settings
			this.chk1.GlyphInfo = checkBoxGlyphInfo;
			this.chk2.GlyphInfo = checkBoxGlyphInfo;
			this.chk3.GlyphInfo = checkBoxGlyphInfo;
			this.chk1.UseOsThemes = themes;
			this.chk2.UseOsThemes = themes;
			this.chk3.UseOsThemes = themes;

			this.ultraOptionSet1.GlyphInfo = radioButtonGlyphInfo;
			this.ultraOptionSet1.UseOsThemes = themes;
			#pragma warning disable 0618
			this.chk1.UseAppStyling = useStyleLibrary;
			this.chk2.UseAppStyling = useStyleLibrary;
			this.chk3.UseAppStyling = useStyleLibrary;
			this.ultraOptionSet1.UseAppStyling = useStyleLibrary;
			#pragma warning restore 0618
		}
	
        /// <summary>
        /// InitializeForm
        /// </summary>
		public void InitializeForm()
		{          
			// init form caption and icon
			this.ultraFormManager1.FormStyleSettings.Caption =  Properties.Resources.SampleTitle;

            // init docked images
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            // sample description
            this.sampleInfo.SampleDescription = global::CheckBoxOptionSetGlyphs.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            // code viewer file paths
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;
		}


		private void InitializeUi()
		{
			this.cmbGlyphStyle.DropDownStyle = DropDownStyle.DropDownList;
			
			this.cmbGlyphStyle.Items.Clear();
			this.cmbGlyphStyle.Items.Add(Properties.Resources.GlyphStyleStandardUseThemes);
			this.cmbGlyphStyle.Items.Add(Properties.Resources.GlyphStyleStandardNoThemes);
			this.cmbGlyphStyle.Items.Add(Properties.Resources.GlyphStyleOffice2007);
			this.cmbGlyphStyle.Items.Add(Properties.Resources.GlyphStyleCustom);

			this.cmbGlyphStyle.ValueChanged += this.OnGlyphStyle_ValueChanged;
			this.cmbGlyphStyle.Text = Properties.Resources.GlyphStyleCustom;

			this.propGridCheckBox.SelectedObject = this.CheckBoxGlyphSettings;
			this.propGridOptionSet.SelectedObject = this.RadioButtonGlyphSettings;

			var checkBoxGlyphInfo = this.CheckBoxGlyphSettings;
			var radioButtoGlyphInfo = this.RadioButtonGlyphSettings;
			this.chk1.GlyphInfo = checkBoxGlyphInfo.ToGlyphInfo();
			this.chk2.GlyphInfo = checkBoxGlyphInfo.ToGlyphInfo();
			this.chk3.GlyphInfo = checkBoxGlyphInfo.ToGlyphInfo();
			this.ultraOptionSet1.GlyphInfo = radioButtoGlyphInfo.ToGlyphInfo();

			this.ultraOptionSet1.Value = this.ultraOptionSet1.Items[0].DataValue;

			// init label value
			this.chk1.CheckStateChanged += this.OnCheckState_Changed;
			this.chk2.CheckStateChanged += this.OnCheckState_Changed;
			this.chk3.CheckStateChanged += this.OnCheckState_Changed;
		}

		public CheckBoxGlyphSettings CheckBoxGlyphSettings
		{
			get
			{
				if (this._checkBoxGlyphSettings != null)
				{
					return this._checkBoxGlyphSettings;
				}
				this._checkBoxGlyphSettings = new CheckBoxGlyphSettings();

				var editors = new List<UltraCheckEditor>(3)
				{
					this.chk1,
					this.chk2,
					this.chk3,
				};
				this._checkBoxGlyphSettings.Register(editors);

				return this._checkBoxGlyphSettings;
			}
		}

		public RadioButtonGlyphSettings RadioButtonGlyphSettings
		{
			get
			{
				if (this._radioButtonGlyphSettings != null)
				{
					return this._radioButtonGlyphSettings;
				}
				this._radioButtonGlyphSettings = new RadioButtonGlyphSettings();

				var editors = new List<UltraOptionSet>(1)
				{
					this.ultraOptionSet1,
				};
				this._radioButtonGlyphSettings.Register(editors);

				return this._radioButtonGlyphSettings;
			}
		}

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

		#region Windows Designer generated code
		/// <summary>
		/// Required method for Designer support
		/// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(global::CheckBoxOptionSetGlyphs.CheckBoxOptionSetGlyphs));
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.propGridCheckBox = new System.Windows.Forms.PropertyGrid();
            this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.propGridOptionSet = new System.Windows.Forms.PropertyGrid();
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.chk1 = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chk3 = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.ultraOptionSet1 = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.chk2 = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.cmbGlyphStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            this.ultraTabPageControl1.SuspendLayout();
            this.ultraTabPageControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chk1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chk3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chk2)).BeginInit();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmbGlyphStyle)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraTabPageControl1
            // 
            this.ultraTabPageControl1.Controls.Add(this.propGridCheckBox);
            resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";
            // 
            // propGridCheckBox
            // 
            resources.ApplyResources(this.propGridCheckBox, "propGridCheckBox");
            this.propGridCheckBox.HelpBackColor = System.Drawing.Color.White;
            this.propGridCheckBox.Name = "propGridCheckBox";
            this.propGridCheckBox.ToolbarVisible = false;
            // 
            // ultraTabPageControl2
            // 
            this.ultraTabPageControl2.Controls.Add(this.propGridOptionSet);
            resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
            this.ultraTabPageControl2.Name = "ultraTabPageControl2";
            // 
            // propGridOptionSet
            // 
            resources.ApplyResources(this.propGridOptionSet, "propGridOptionSet");
            this.propGridOptionSet.HelpBackColor = System.Drawing.Color.White;
            this.propGridOptionSet.Name = "propGridOptionSet";
            this.propGridOptionSet.ToolbarVisible = false;
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // _CardView_UltraFormManager_Dock_Area_Left
            // 
            this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left");
            this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
            // 
            // _CardView_UltraFormManager_Dock_Area_Right
            // 
            this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
            this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right");
            this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
            // 
            // _CardView_UltraFormManager_Dock_Area_Top
            // 
            this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
            this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top");
            this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
            // 
            // _CardView_UltraFormManager_Dock_Area_Bottom
            // 
            this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
            this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom");
            this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
            // 
            // MainPanel.ClientArea
            // 
            this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterRight);
            this.MainPanel.ClientArea.Controls.Add(this.PanelRight);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
            this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
            resources.ApplyResources(this.MainPanel, "MainPanel");
            this.MainPanel.Name = "MainPanel";
            // 
            // PanelCenter
            // 
            this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelCenter.ClientArea
            // 
            this.PanelCenter.ClientArea.Controls.Add(this.chk1);
            this.PanelCenter.ClientArea.Controls.Add(this.chk3);
            this.PanelCenter.ClientArea.Controls.Add(this.ultraOptionSet1);
            this.PanelCenter.ClientArea.Controls.Add(this.chk2);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // chk1
            // 
            resources.ApplyResources(this.chk1, "chk1");
            this.chk1.BackColor = System.Drawing.Color.Transparent;
            this.chk1.BackColorInternal = System.Drawing.Color.Transparent;
            this.chk1.Checked = true;
            this.chk1.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chk1.Name = "chk1";
            this.chk1.ThreeState = true;
            // 
            // chk3
            // 
            resources.ApplyResources(this.chk3, "chk3");
            this.chk3.BackColor = System.Drawing.Color.Transparent;
            this.chk3.BackColorInternal = System.Drawing.Color.Transparent;
            this.chk3.Name = "chk3";
            this.chk3.ThreeState = true;
            // 
            // ultraOptionSet1
            // 
            this.ultraOptionSet1.BackColor = System.Drawing.Color.Transparent;
            this.ultraOptionSet1.BackColorInternal = System.Drawing.Color.Transparent;
            this.ultraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.ultraOptionSet1.CheckedIndex = 0;
            valueListItem1.CheckState = System.Windows.Forms.CheckState.Checked;
            valueListItem1.DataValue = "Option1";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "Option2";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            this.ultraOptionSet1.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2});
            this.ultraOptionSet1.ItemSpacingVertical = 45;
            resources.ApplyResources(this.ultraOptionSet1, "ultraOptionSet1");
            this.ultraOptionSet1.Name = "ultraOptionSet1";
            // 
            // chk2
            // 
            resources.ApplyResources(this.chk2, "chk2");
            this.chk2.BackColor = System.Drawing.Color.Transparent;
            this.chk2.BackColorInternal = System.Drawing.Color.Transparent;
            this.chk2.Checked = true;
            this.chk2.CheckState = System.Windows.Forms.CheckState.Indeterminate;
            this.chk2.Name = "chk2";
            this.chk2.ThreeState = true;
            // 
            // SplitterRight
            // 
            this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 250;
            // 
            // PanelRight
            // 
            this.PanelRight.AutoScroll = true;
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.ultraTabControl1);
            this.PanelRight.ClientArea.Controls.Add(this.cmbGlyphStyle);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // ultraTabControl1
            // 
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            appearance1.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel;
            this.ultraTabControl1.Appearance = appearance1;
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl2);
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
            this.ultraTabControl1.SpaceBeforeTabs = new Infragistics.Win.DefaultableInteger(0);
            this.ultraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ExplorerBarShowGroupHeaders;
            this.ultraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop;
            ultraTab1.Key = "tabCheckBox";
            ultraTab1.TabPage = this.ultraTabPageControl1;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            ultraTab2.Key = "tabOptionSet";
            ultraTab2.TabPage = this.ultraTabPageControl2;
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            this.ultraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2});
            this.ultraTabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal;
            // 
            // ultraTabSharedControlsPage1
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // cmbGlyphStyle
            // 
            resources.ApplyResources(this.cmbGlyphStyle, "cmbGlyphStyle");
            this.cmbGlyphStyle.Name = "cmbGlyphStyle";
            // 
            // SplitterTop
            // 
            this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterTop, "SplitterTop");
            this.SplitterTop.Name = "SplitterTop";
            this.SplitterTop.RestoreExtent = 100;
            // 
            // PanelTop
            // 
            this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelTop.ClientArea
            // 
            this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
            resources.ApplyResources(this.PanelTop, "PanelTop");
            this.PanelTop.Name = "PanelTop";
            this.PanelTop.Tag = "Top";
            // 
            // sampleInfo
            // 
            this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.sampleInfo, "sampleInfo");
            this.sampleInfo.Name = "sampleInfo";
            this.sampleInfo.SampleCodeCSharp = "";
            this.sampleInfo.SampleCodeVBasic = "";
            this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
            this.sampleInfo.SampleTitle = "Code Sample Viewer";
            // 
            // CheckBoxOptionSetGlyphs
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "CheckBoxOptionSetGlyphs";
            this.ultraTabPageControl1.ResumeLayout(false);
            this.ultraTabPageControl2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ClientArea.PerformLayout();
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chk1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chk3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chk2)).EndInit();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ClientArea.PerformLayout();
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.cmbGlyphStyle)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);
        }
        #endregion

        private System.ComponentModel.IContainer components;
        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
        private Infragistics.Win.Misc.UltraPanel MainPanel;
        private Infragistics.Win.Misc.UltraSplitter SplitterTop;
        private Infragistics.Win.Misc.UltraPanel PanelTop;
        private Infragistics.Win.Misc.UltraSplitter SplitterRight;
        private Infragistics.Win.Misc.UltraPanel PanelRight;
        private Infragistics.Win.Misc.UltraPanel PanelCenter;
        private Infragistics.Win.UltraWinEditors.UltraOptionSet ultraOptionSet1;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chk2;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
        private System.Windows.Forms.PropertyGrid propGridCheckBox;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl2;
        private System.Windows.Forms.PropertyGrid propGridOptionSet;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbGlyphStyle;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chk1;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chk3;
        private Infragistics.Extension.SampleInfoControl sampleInfo;
	}
}

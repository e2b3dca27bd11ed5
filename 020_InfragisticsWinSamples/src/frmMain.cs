/*
 * Shows a form where the user picks the glyph style for three check editors and one option set
 * from a combo box. It loads an app-style library from an embedded resource before the designer
 * code runs. The two glyph-settings objects are created lazily through properties that register
 * the controls, so edits in the property grids push new glyph info straight to those controls.
 * Choosing the custom style builds glyph info from these settings. The other choices assign null,
 * standard or Office 2007 glyphs and switch OS themes and app styling to match.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.Samples.Properties;
using Infragistics.Win.AppStyling;

namespace Infragistics.Win.Samples
{
	using Resources = Infragistics.Win.Samples.Properties.Resources;

	/// <summary>
	/// Summary description for frmMain.
	/// </summary>
	public class frmMain : System.Windows.Forms.Form
	{
		#region Constants

		private static readonly Size checkBoxSize = new Size(13, 13);
		private static readonly Size optionButtonSize = new Size(13, 13);

		#endregion // Constants

		#region Member Variables

		/// <summary>
		/// This stays null until the CheckBoxGlyphSettings property is first read, and that first
		/// read also registers the three check editors.
		/// </summary>
		private CheckBoxGlyphSettings	_checkBoxGlyphSettings;
		private RadioButtonGlyphSettings _radioButtonGlyphSettings;

		#endregion // Member Variables

		#region Constructor
		public frmMain()
		{
            if (!this.DesignMode)
            {
                // load the application styling manifest
                using (Stream styleLibStream = Assembly.GetExecutingAssembly().GetManifestResourceStream("Infragistics.Win.Samples.AppStyle.isl"))
                {
                    // The stream is disposed when the using block ends. If the resource name does
                    // not match, GetManifestResourceStream returns null, and that null is passed
                    // on to Load.
                    StyleManager.Load(styleLibStream);
                }
            }

            // You must execute the InitializeComponent method first
            // so that the controls get initialized before you attempt to access.
            //
            InitializeComponent();

			// Now initialize the UI - setup glyph for the checkboxes and radio buttons.
			//
			InitializeUI();
		}

		#endregion //Constructor

		#region InitializeUI

		private void InitializeUI()
		{
			// DropDownList stops the user from typing free text, so SelectedIndex can only be one
			// of the four items added below. Their order must match cases 0 to 3 in
			// OnGlyphStyleChanged.
			cboGlyphStyle.DropDownStyle = ComboBoxStyle.DropDownList;
			cboGlyphStyle.Items.Clear();
			cboGlyphStyle.Items.Add( Resources.GlyphStyleStandardUseThemes );
			cboGlyphStyle.Items.Add( Resources.GlyphStyleStandardNoThemes );
			cboGlyphStyle.Items.Add( Resources.GlyphStyleOffice2007 );
			cboGlyphStyle.Items.Add( Resources.GlyphStyleCustom );
			cboGlyphStyle.SelectedIndexChanged += new EventHandler( this.OnGlyphStyleChanged );
			// The handler is attached before this line, so selecting the custom entry runs
			// OnGlyphStyleChanged with index 3. That call creates both settings objects, applies
			// custom glyphs and enables the tab control.
			cboGlyphStyle.Text = Resources.GlyphStyleCustom;

            // set up the property grids
			propGridCheckBox.SelectedObject = this.CheckBoxGlyphSettings;
			// Each getter creates and registers its settings object on first use. The grids
			// therefore edit the same instances that push updates to the controls.
			propGridRadioButton.SelectedObject = this.RadioButtonGlyphSettings;

            // initialize the glyph for the checkboxes

			GlyphSettings checkBoxGlyphSettings = this.CheckBoxGlyphSettings;
			
			this.ultraCheckEditor1.GlyphInfo = checkBoxGlyphSettings.ToGlyphInfo();
			this.ultraCheckEditor2.GlyphInfo = checkBoxGlyphSettings.ToGlyphInfo();
			this.ultraCheckEditor3.GlyphInfo = checkBoxGlyphSettings.ToGlyphInfo();

            // initialize the glyph for the option button
            //
			this.ultraOptionSet1.GlyphInfo = this.RadioButtonGlyphSettings.ToGlyphInfo();

            // Set the value of option set so that the radio button with value 0 is the one that is checked.
            //
            this.ultraOptionSet1.Value = ultraOptionSet1.Items[0].DataValue;

			// We need to listen to the CheckedStateChanged event of the check box so we can
			// change the caption in the check box text
			// 
			this.ultraCheckEditor1.CheckStateChanged	+= new EventHandler( this.OnCheckStateChanged );
			this.ultraCheckEditor2.CheckStateChanged	+= new EventHandler( this.OnCheckStateChanged );
			this.ultraCheckEditor3.CheckStateChanged	+= new EventHandler( this.OnCheckStateChanged );
		}

        // This event handler is invoked when the check box has its state 
        // changed.
        // 
		private void OnCheckStateChanged(object sender, System.EventArgs e)
		{
            // All three check editors share this handler, and the sender tells which one to
            // relabel. A sender of any other type is ignored.
            UltraCheckEditor checkEditor = sender as UltraCheckEditor;
            if (checkEditor != null)
                switch (checkEditor.CheckState)
                {                    
                    // The caption follows the new state. The three editors have ThreeState set, so
                    // the Indeterminate case can be reached as well.
                    case CheckState.Unchecked:
                        checkEditor.Text = Resources.Unchecked;
                        break;
                    case CheckState.Checked:
                        checkEditor.Text = Resources.Checked;
                        break;
                    case CheckState.Indeterminate:
                        checkEditor.Text = Resources.Indeterminate;
                        break;
                }
		}

        // This event handler gets invoked when the style of the check boxes
        // and the option button gets changed.
        // 
		private void OnGlyphStyleChanged( object sender, EventArgs e )
		{
			// SelectedIndex is -1 when nothing is selected. No case matches -1, so the defaults
			// below stay in place: standard glyphs, themes off, app styling on, and the tab
			// control disabled.
			int		selectedIndex = ( sender as ComboBox ).SelectedIndex;

			// These defaults apply only when no case in the switch matches.
			DefaultableBoolean	theme			= DefaultableBoolean.False;
			GlyphInfoBase		checkboxGlyph	= UIElementDrawParams.StandardCheckBoxGlyphInfo;
			GlyphInfoBase		optionButtonGlyph = UIElementDrawParams.StandardRadioButtonGlyphInfo;
			bool applyAppStyling = true;

            switch (selectedIndex)
            {
                // Cases 0 and 1 differ only in the theme setting. Both assign null glyph info and
                // turn app styling off.
                case 0: // Standard glyph: with Use O/S Themes set.
                    theme = DefaultableBoolean.True;
                    checkboxGlyph = null;
                    optionButtonGlyph = null;
                    applyAppStyling = false;
                    break;

                case 1: // Standard glyph: with Use O/S Themes NOT set.
                    checkboxGlyph = null;
                    optionButtonGlyph = null;
                    applyAppStyling = false;
                    break;

                case 2: // Office 2007 style.
                    checkboxGlyph = UIElementDrawParams.Office2007CheckBoxGlyphInfo;
                    optionButtonGlyph = UIElementDrawParams.Office2007RadioButtonGlyphInfo;
                    break;

                // A new glyph info is built on each selection from the current property-grid
                // settings, so edits made while another style was chosen take effect here.
                case 3: // Custom Image Glyph style.
                    checkboxGlyph = this.CheckBoxGlyphSettings.ToGlyphInfo();
                    optionButtonGlyph = this.RadioButtonGlyphSettings.ToGlyphInfo();
                    break;
            }

            // Enable Tab control only for Custom Image Glyph mode
            tabControl1.Enabled = ( selectedIndex == 3 );

			// The three editors share the single checkboxGlyph instance picked above.
			this.ultraCheckEditor1.GlyphInfo	= checkboxGlyph;
			this.ultraCheckEditor2.GlyphInfo	= checkboxGlyph;
			this.ultraCheckEditor3.GlyphInfo	= checkboxGlyph;

			this.ultraCheckEditor1.UseOsThemes	= theme;
			this.ultraCheckEditor2.UseOsThemes	= theme;
			this.ultraCheckEditor3.UseOsThemes	= theme;

			this.ultraOptionSet1.GlyphInfo		= optionButtonGlyph;
			this.ultraOptionSet1.UseOsThemes	= theme;

			#region Appearance-Related Codes

			// we turn off UseAppStyling when using the "Standard" glyphs.  Otherwise it changes the appearance of the Option Button
			this.ultraCheckEditor1.UseAppStyling = applyAppStyling;
			this.ultraCheckEditor2.UseAppStyling = applyAppStyling;
			this.ultraCheckEditor3.UseAppStyling = applyAppStyling;
			this.ultraOptionSet1.UseAppStyling = applyAppStyling;

			#endregion // Appearance-Related Codes
		}

		/// <summary>
		/// This getter needs the editor fields filled by InitializeComponent. If it is read
		/// earlier, the list holds nulls and OnPropChange would fail on them.
		/// </summary>
		public CheckBoxGlyphSettings CheckBoxGlyphSettings
		{
			get 
			{
				if (_checkBoxGlyphSettings == null)
				{
					_checkBoxGlyphSettings = new CheckBoxGlyphSettings();

					List<UltraCheckEditor> checkEditorList = new List<UltraCheckEditor>(3);
					checkEditorList.Add(ultraCheckEditor1);
					checkEditorList.Add(ultraCheckEditor2);
					checkEditorList.Add(ultraCheckEditor3);

					_checkBoxGlyphSettings.Register(checkEditorList);
				}

				return _checkBoxGlyphSettings; 
			}
		}

		public RadioButtonGlyphSettings RadioButtonGlyphSettings
		{
			get 
			{
				if (_radioButtonGlyphSettings == null)
				{
					_radioButtonGlyphSettings = new RadioButtonGlyphSettings();

					// The list capacity is 1 because the single option set is the only control
					// that this settings object updates.
					List<UltraOptionSet> optionSetList = new List<UltraOptionSet>(1);
					optionSetList.Add(ultraOptionSet1);

					_radioButtonGlyphSettings.Register(optionSetList);
				}

				return _radioButtonGlyphSettings; 
			}
		}

		#endregion // InitializeUI

		#region Dispose

		/// <summary>
		/// The designer container is disposed only when disposing is true. The base class then
		/// releases the form itself.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
		    if( disposing && components != null )
			{
				components.Dispose();
			}
			
			base.Dispose( disposing );
		}
		#endregion //Dispose

		#region InitializeComponent
		#region Windows Form Designer generated code
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor1;
		private Infragistics.Win.UltraWinEditors.UltraOptionSet ultraOptionSet1;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor2;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor3;
		private System.Windows.Forms.Label lblStyle;
		private System.Windows.Forms.ComboBox cboGlyphStyle;
		private System.Windows.Forms.PropertyGrid propGridCheckBox;
		private System.Windows.Forms.TabControl tabControl1;
		private System.Windows.Forms.TabPage tpCheckBox;
		private System.Windows.Forms.TabPage tpRadioButton;
		private System.Windows.Forms.PropertyGrid propGridRadioButton;
		private System.ComponentModel.IContainer components;

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
			this.ultraCheckEditor1 = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraOptionSet1 = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
			this.ultraCheckEditor2 = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor3 = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.propGridCheckBox = new System.Windows.Forms.PropertyGrid();
			this.lblStyle = new System.Windows.Forms.Label();
			this.cboGlyphStyle = new System.Windows.Forms.ComboBox();
			this.tabControl1 = new System.Windows.Forms.TabControl();
			this.tpCheckBox = new System.Windows.Forms.TabPage();
			this.tpRadioButton = new System.Windows.Forms.TabPage();
			this.propGridRadioButton = new System.Windows.Forms.PropertyGrid();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor3)).BeginInit();
			this.tabControl1.SuspendLayout();
			this.tpCheckBox.SuspendLayout();
			this.tpRadioButton.SuspendLayout();
			this.SuspendLayout();
			// 
			// ultraCheckEditor1
			// 
			this.ultraCheckEditor1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(250)))), ((int)(((byte)(250)))), ((int)(((byte)(250)))));
			this.ultraCheckEditor1.BackColorInternal = System.Drawing.Color.FromArgb(((int)(((byte)(250)))), ((int)(((byte)(250)))), ((int)(((byte)(250)))));
			this.ultraCheckEditor1.Checked = true;
			this.ultraCheckEditor1.CheckState = System.Windows.Forms.CheckState.Checked;
			resources.ApplyResources(this.ultraCheckEditor1, "ultraCheckEditor1");
			this.ultraCheckEditor1.Name = "ultraCheckEditor1";
			this.ultraCheckEditor1.ThreeState = true;
			// 
			// ultraOptionSet1
			// 
			resources.ApplyResources(this.ultraOptionSet1, "ultraOptionSet1");
			appearance1.BorderColor = System.Drawing.SystemColors.ControlDark;
			this.ultraOptionSet1.Appearance = appearance1;
			this.ultraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4;
			this.ultraOptionSet1.ItemOrigin = new System.Drawing.Point(3, 0);
			valueListItem1.DataValue = 1;
			resources.ApplyResources(valueListItem1, "valueListItem1");
			valueListItem1.ForceApplyResources = "";
			valueListItem2.DataValue = 2;
			resources.ApplyResources(valueListItem2, "valueListItem2");
			valueListItem2.ForceApplyResources = "";
			valueListItem3.DataValue = 3;
			resources.ApplyResources(valueListItem3, "valueListItem3");
			valueListItem3.ForceApplyResources = "";
			valueListItem4.DataValue = 4;
			resources.ApplyResources(valueListItem4, "valueListItem4");
			valueListItem4.ForceApplyResources = "";
			valueListItem5.DataValue = 5;
			resources.ApplyResources(valueListItem5, "valueListItem5");
			valueListItem5.ForceApplyResources = "";
			this.ultraOptionSet1.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2,
            valueListItem3,
            valueListItem4,
            valueListItem5});
			this.ultraOptionSet1.ItemSpacingVertical = 15;
			this.ultraOptionSet1.Name = "ultraOptionSet1";
			this.ultraOptionSet1.TextIndentation = 3;
			// 
			// ultraCheckEditor2
			// 
			this.ultraCheckEditor2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(250)))), ((int)(((byte)(250)))), ((int)(((byte)(250)))));
			this.ultraCheckEditor2.BackColorInternal = System.Drawing.Color.FromArgb(((int)(((byte)(250)))), ((int)(((byte)(250)))), ((int)(((byte)(250)))));
			resources.ApplyResources(this.ultraCheckEditor2, "ultraCheckEditor2");
			this.ultraCheckEditor2.Name = "ultraCheckEditor2";
			this.ultraCheckEditor2.ThreeState = true;
			// 
			// ultraCheckEditor3
			// 
			this.ultraCheckEditor3.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(250)))), ((int)(((byte)(250)))), ((int)(((byte)(250)))));
			this.ultraCheckEditor3.BackColorInternal = System.Drawing.Color.FromArgb(((int)(((byte)(250)))), ((int)(((byte)(250)))), ((int)(((byte)(250)))));
			this.ultraCheckEditor3.Checked = true;
			this.ultraCheckEditor3.CheckState = System.Windows.Forms.CheckState.Indeterminate;
			resources.ApplyResources(this.ultraCheckEditor3, "ultraCheckEditor3");
			this.ultraCheckEditor3.Name = "ultraCheckEditor3";
			this.ultraCheckEditor3.ThreeState = true;
			// 
			// propGridCheckBox
			// 
			resources.ApplyResources(this.propGridCheckBox, "propGridCheckBox");
			this.propGridCheckBox.Name = "propGridCheckBox";
			// 
			// lblStyle
			// 
			resources.ApplyResources(this.lblStyle, "lblStyle");
			this.lblStyle.Name = "lblStyle";
			// 
			// cboGlyphStyle
			// 
			this.cboGlyphStyle.FormattingEnabled = true;
			resources.ApplyResources(this.cboGlyphStyle, "cboGlyphStyle");
			this.cboGlyphStyle.Name = "cboGlyphStyle";
			// 
			// tabControl1
			// 
			resources.ApplyResources(this.tabControl1, "tabControl1");
			this.tabControl1.Controls.Add(this.tpCheckBox);
			this.tabControl1.Controls.Add(this.tpRadioButton);
			this.tabControl1.Name = "tabControl1";
			this.tabControl1.SelectedIndex = 0;
			// 
			// tpCheckBox
			// 
			this.tpCheckBox.Controls.Add(this.propGridCheckBox);
			resources.ApplyResources(this.tpCheckBox, "tpCheckBox");
			this.tpCheckBox.Name = "tpCheckBox";
			this.tpCheckBox.UseVisualStyleBackColor = true;
			// 
			// tpRadioButton
			// 
			this.tpRadioButton.Controls.Add(this.propGridRadioButton);
			resources.ApplyResources(this.tpRadioButton, "tpRadioButton");
			this.tpRadioButton.Name = "tpRadioButton";
			this.tpRadioButton.UseVisualStyleBackColor = true;
			// 
			// propGridRadioButton
			// 
			resources.ApplyResources(this.propGridRadioButton, "propGridRadioButton");
			this.propGridRadioButton.Name = "propGridRadioButton";
			// 
			// $this
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(250)))), ((int)(((byte)(250)))), ((int)(((byte)(250)))));
			this.Controls.Add(this.tabControl1);
			this.Controls.Add(this.lblStyle);
			this.Controls.Add(this.ultraCheckEditor3);
			this.Controls.Add(this.cboGlyphStyle);
			this.Controls.Add(this.ultraCheckEditor2);
			this.Controls.Add(this.ultraOptionSet1);
			this.Controls.Add(this.ultraCheckEditor1);
			this.Name = "frmMain";
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor3)).EndInit();
			this.tabControl1.ResumeLayout(false);
			this.tpCheckBox.ResumeLayout(false);
			this.tpRadioButton.ResumeLayout(false);
			this.ResumeLayout(false);
			this.PerformLayout();

		}
		#endregion //Windows Form Designer generated code
		#endregion //InitializeComponent
	}
}

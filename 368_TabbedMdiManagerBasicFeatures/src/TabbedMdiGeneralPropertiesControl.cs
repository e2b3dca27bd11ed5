/*
 * Mirrors the general settings of an UltraTabbedMdiManager in combo boxes, check boxes and up-down
 * controls, and writes the user's edits back to that manager. Assigning Manager unhooks the old
 * manager's PropertyChanged event, stores the new manager, reloads every editor through Initialize
 * and then hooks the new one. Initialize sets isInitializing for the whole reload, and every
 * change handler returns early while that flag is set, so values being loaded are not pushed back
 * into the manager. When the manager reports a change to one of its own tabbed MDI properties, the
 * editors are reloaded. With no manager, the control shows neutral values and is disabled.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabbedMdi;

namespace TabbedMdiManager_Basic_Features
{
	/// <summary>
	/// Summary description for TabbedMdiGeneralPropertiesControl.
	/// </summary>
	public class TabbedMdiGeneralPropertiesControl : System.Windows.Forms.UserControl
	{
		private System.Windows.Forms.Label lblBorderStyle;
		private System.Windows.Forms.NumericUpDown udMaxTabGroups;
		private System.Windows.Forms.ComboBox cboBorderStyle;
		private System.Windows.Forms.CheckBox chkAllowHorizontalGroups;
		private System.Windows.Forms.CheckBox chkAllowVerticalGroups;
		private System.Windows.Forms.ComboBox cboOrientation;
		private System.Windows.Forms.ComboBox cboAlphaBlend;
		private System.Windows.Forms.CheckBox chkShowTooltips;
		private System.Windows.Forms.CheckBox chkSupportThemes;
		private System.Windows.Forms.CheckBox chkUseMnemonics;
		private System.Windows.Forms.NumericUpDown udSplitterWidth;
		private System.Windows.Forms.ComboBox cboSplitterBorderStyle;
		private System.Windows.Forms.Label lblMaxTabGroups;
		private System.Windows.Forms.Label lblOrientation;
		private System.Windows.Forms.Label lblAlphaBlendMode;
		private System.Windows.Forms.Label lblSplitterWidth;
		private System.Windows.Forms.Label lblSplitterBorder;
		private System.Windows.Forms.ComboBox cboViewStyle;
		private System.Windows.Forms.Label lblViewStyle;
		private System.Windows.Forms.CheckBox chkAllowNestedTabGroups;
		private System.Windows.Forms.Label lblMaximizedDisplayStyle;
		private System.Windows.Forms.ComboBox cboMaximizedDisplayStyle;
		private System.Windows.Forms.CheckBox chkAllowMaximize;
		private System.Windows.Forms.CheckBox chkMaximizeActiveGroup;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		#region Member Variables

		/// <summary>
		/// The manager being edited, or null when none is attached. InitializeSettings disables the
		/// whole control in the null case.
		/// </summary>
		private UltraTabbedMdiManager manager = null;

		/// <summary>
		/// True only while Initialize runs. The editor handlers and OnManagerPropertyChanged return
		/// immediately while it is set, so loading values neither writes them back nor starts a
		/// nested reload.
		/// </summary>
		private bool isInitializing = false;

		#endregion // Member Variables

		public TabbedMdiGeneralPropertiesControl()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
		}

		#region Disposing Code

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

				// Goes through the Manager setter, so an attached manager is unhooked from this
				// control's handler and the editors drop back to their empty, disabled state.
				this.Manager = null;
			}
			base.Dispose( disposing );
		}

		#endregion // Disposing Code

		#region Component Designer generated code
		/// <summary>
		/// Text and layout come from resources. Each combo is wired to ComboSelectedIndexChanged
		/// and each up-down to UpDownValueChanged. The nested-groups box is three-state and uses
		/// CheckStateChanged, so moving to or from Indeterminate also reaches its handler; the
		/// other check boxes use CheckPropertyValueChanged.
		/// </summary>
		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TabbedMdiGeneralPropertiesControl));
			this.lblBorderStyle = new System.Windows.Forms.Label();
			this.udMaxTabGroups = new System.Windows.Forms.NumericUpDown();
			this.cboBorderStyle = new System.Windows.Forms.ComboBox();
			this.chkAllowHorizontalGroups = new System.Windows.Forms.CheckBox();
			this.chkAllowVerticalGroups = new System.Windows.Forms.CheckBox();
			this.cboOrientation = new System.Windows.Forms.ComboBox();
			this.cboAlphaBlend = new System.Windows.Forms.ComboBox();
			this.chkShowTooltips = new System.Windows.Forms.CheckBox();
			this.chkSupportThemes = new System.Windows.Forms.CheckBox();
			this.chkUseMnemonics = new System.Windows.Forms.CheckBox();
			this.udSplitterWidth = new System.Windows.Forms.NumericUpDown();
			this.cboSplitterBorderStyle = new System.Windows.Forms.ComboBox();
			this.lblMaxTabGroups = new System.Windows.Forms.Label();
			this.lblOrientation = new System.Windows.Forms.Label();
			this.lblAlphaBlendMode = new System.Windows.Forms.Label();
			this.lblSplitterWidth = new System.Windows.Forms.Label();
			this.lblSplitterBorder = new System.Windows.Forms.Label();
			this.lblViewStyle = new System.Windows.Forms.Label();
			this.cboViewStyle = new System.Windows.Forms.ComboBox();
			this.chkAllowNestedTabGroups = new System.Windows.Forms.CheckBox();
			this.lblMaximizedDisplayStyle = new System.Windows.Forms.Label();
			this.cboMaximizedDisplayStyle = new System.Windows.Forms.ComboBox();
			this.chkAllowMaximize = new System.Windows.Forms.CheckBox();
			this.chkMaximizeActiveGroup = new System.Windows.Forms.CheckBox();
			((System.ComponentModel.ISupportInitialize)(this.udMaxTabGroups)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.udSplitterWidth)).BeginInit();
			this.SuspendLayout();
			// 
			// lblBorderStyle
			// 
			resources.ApplyResources(this.lblBorderStyle, "lblBorderStyle");
			this.lblBorderStyle.Name = "lblBorderStyle";
			// 
			// udMaxTabGroups
			// 
			resources.ApplyResources(this.udMaxTabGroups, "udMaxTabGroups");
			this.udMaxTabGroups.Name = "udMaxTabGroups";
			this.udMaxTabGroups.ValueChanged += new System.EventHandler(this.UpDownValueChanged);
			// 
			// cboBorderStyle
			// 
			resources.ApplyResources(this.cboBorderStyle, "cboBorderStyle");
			this.cboBorderStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboBorderStyle.Name = "cboBorderStyle";
			this.cboBorderStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// chkAllowHorizontalGroups
			// 
			resources.ApplyResources(this.chkAllowHorizontalGroups, "chkAllowHorizontalGroups");
			this.chkAllowHorizontalGroups.Name = "chkAllowHorizontalGroups";
			this.chkAllowHorizontalGroups.CheckedChanged += new System.EventHandler(this.CheckPropertyValueChanged);
			// 
			// chkAllowVerticalGroups
			// 
			resources.ApplyResources(this.chkAllowVerticalGroups, "chkAllowVerticalGroups");
			this.chkAllowVerticalGroups.Name = "chkAllowVerticalGroups";
			this.chkAllowVerticalGroups.CheckedChanged += new System.EventHandler(this.CheckPropertyValueChanged);
			// 
			// cboOrientation
			// 
			resources.ApplyResources(this.cboOrientation, "cboOrientation");
			this.cboOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboOrientation.Name = "cboOrientation";
			this.cboOrientation.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// cboAlphaBlend
			// 
			resources.ApplyResources(this.cboAlphaBlend, "cboAlphaBlend");
			this.cboAlphaBlend.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboAlphaBlend.Name = "cboAlphaBlend";
			this.cboAlphaBlend.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// chkShowTooltips
			// 
			resources.ApplyResources(this.chkShowTooltips, "chkShowTooltips");
			this.chkShowTooltips.Name = "chkShowTooltips";
			this.chkShowTooltips.CheckedChanged += new System.EventHandler(this.CheckPropertyValueChanged);
			// 
			// chkSupportThemes
			// 
			resources.ApplyResources(this.chkSupportThemes, "chkSupportThemes");
			this.chkSupportThemes.Name = "chkSupportThemes";
			this.chkSupportThemes.CheckedChanged += new System.EventHandler(this.CheckPropertyValueChanged);
			// 
			// chkUseMnemonics
			// 
			resources.ApplyResources(this.chkUseMnemonics, "chkUseMnemonics");
			this.chkUseMnemonics.Name = "chkUseMnemonics";
			this.chkUseMnemonics.CheckedChanged += new System.EventHandler(this.CheckPropertyValueChanged);
			// 
			// udSplitterWidth
			// 
			resources.ApplyResources(this.udSplitterWidth, "udSplitterWidth");
			this.udSplitterWidth.Name = "udSplitterWidth";
			this.udSplitterWidth.ValueChanged += new System.EventHandler(this.UpDownValueChanged);
			// 
			// cboSplitterBorderStyle
			// 
			resources.ApplyResources(this.cboSplitterBorderStyle, "cboSplitterBorderStyle");
			this.cboSplitterBorderStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboSplitterBorderStyle.Name = "cboSplitterBorderStyle";
			this.cboSplitterBorderStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// lblMaxTabGroups
			// 
			resources.ApplyResources(this.lblMaxTabGroups, "lblMaxTabGroups");
			this.lblMaxTabGroups.Name = "lblMaxTabGroups";
			// 
			// lblOrientation
			// 
			resources.ApplyResources(this.lblOrientation, "lblOrientation");
			this.lblOrientation.Name = "lblOrientation";
			// 
			// lblAlphaBlendMode
			// 
			resources.ApplyResources(this.lblAlphaBlendMode, "lblAlphaBlendMode");
			this.lblAlphaBlendMode.Name = "lblAlphaBlendMode";
			// 
			// lblSplitterWidth
			// 
			resources.ApplyResources(this.lblSplitterWidth, "lblSplitterWidth");
			this.lblSplitterWidth.Name = "lblSplitterWidth";
			// 
			// lblSplitterBorder
			// 
			resources.ApplyResources(this.lblSplitterBorder, "lblSplitterBorder");
			this.lblSplitterBorder.Name = "lblSplitterBorder";
			// 
			// lblViewStyle
			// 
			resources.ApplyResources(this.lblViewStyle, "lblViewStyle");
			this.lblViewStyle.Name = "lblViewStyle";
			// 
			// cboViewStyle
			// 
			resources.ApplyResources(this.cboViewStyle, "cboViewStyle");
			this.cboViewStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboViewStyle.Name = "cboViewStyle";
			this.cboViewStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// chkAllowNestedTabGroups
			// 
			resources.ApplyResources(this.chkAllowNestedTabGroups, "chkAllowNestedTabGroups");
			this.chkAllowNestedTabGroups.Checked = true;
			this.chkAllowNestedTabGroups.CheckState = System.Windows.Forms.CheckState.Indeterminate;
			this.chkAllowNestedTabGroups.Name = "chkAllowNestedTabGroups";
			this.chkAllowNestedTabGroups.ThreeState = true;
			this.chkAllowNestedTabGroups.CheckStateChanged += new System.EventHandler(this.chkAllowNestedTabGroups_CheckedChanged);
			// 
			// lblMaximizedDisplayStyle
			// 
			resources.ApplyResources(this.lblMaximizedDisplayStyle, "lblMaximizedDisplayStyle");
			this.lblMaximizedDisplayStyle.Name = "lblMaximizedDisplayStyle";
			// 
			// cboMaximizedDisplayStyle
			// 
			resources.ApplyResources(this.cboMaximizedDisplayStyle, "cboMaximizedDisplayStyle");
			this.cboMaximizedDisplayStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboMaximizedDisplayStyle.Name = "cboMaximizedDisplayStyle";
			this.cboMaximizedDisplayStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// chkAllowMaximize
			// 
			resources.ApplyResources(this.chkAllowMaximize, "chkAllowMaximize");
			this.chkAllowMaximize.Checked = true;
			this.chkAllowMaximize.CheckState = System.Windows.Forms.CheckState.Indeterminate;
			this.chkAllowMaximize.Name = "chkAllowMaximize";
			this.chkAllowMaximize.ThreeState = true;
			this.chkAllowMaximize.CheckedChanged += new System.EventHandler(this.CheckPropertyValueChanged);
			// 
			// chkMaximizeActiveGroup
			// 
			resources.ApplyResources(this.chkMaximizeActiveGroup, "chkMaximizeActiveGroup");
			this.chkMaximizeActiveGroup.Name = "chkMaximizeActiveGroup";
			this.chkMaximizeActiveGroup.CheckedChanged += new System.EventHandler(this.CheckPropertyValueChanged);
			// 
			// TabbedMdiGeneralPropertiesControl
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.lblViewStyle);
			this.Controls.Add(this.cboViewStyle);
			this.Controls.Add(this.lblBorderStyle);
			this.Controls.Add(this.udMaxTabGroups);
			this.Controls.Add(this.cboBorderStyle);
			this.Controls.Add(this.chkAllowHorizontalGroups);
			this.Controls.Add(this.chkAllowVerticalGroups);
			this.Controls.Add(this.cboOrientation);
			this.Controls.Add(this.cboAlphaBlend);
			this.Controls.Add(this.chkShowTooltips);
			this.Controls.Add(this.chkSupportThemes);
			this.Controls.Add(this.chkUseMnemonics);
			this.Controls.Add(this.udSplitterWidth);
			this.Controls.Add(this.cboSplitterBorderStyle);
			this.Controls.Add(this.lblMaxTabGroups);
			this.Controls.Add(this.lblOrientation);
			this.Controls.Add(this.lblAlphaBlendMode);
			this.Controls.Add(this.lblSplitterWidth);
			this.Controls.Add(this.lblSplitterBorder);
			this.Controls.Add(this.chkAllowNestedTabGroups);
			this.Controls.Add(this.lblMaximizedDisplayStyle);
			this.Controls.Add(this.cboMaximizedDisplayStyle);
			this.Controls.Add(this.chkAllowMaximize);
			this.Controls.Add(this.chkMaximizeActiveGroup);
			this.Name = "TabbedMdiGeneralPropertiesControl";
			((System.ComponentModel.ISupportInitialize)(this.udMaxTabGroups)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.udSplitterWidth)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		#region Properties

		/// <summary>
		/// Returns or sets the associated <b>UltraTabbedMdiManager</b>.
		/// </summary>
		public UltraTabbedMdiManager Manager
		{
			get
			{
				return this.manager;
			}
			set
			{
				// Reassigning the same manager returns early, so it is never hooked twice.
				if ( this.manager == value )
					return;

				// UnhookManager reads the field, so it must run before the field is replaced. The
				// reload then happens before the new manager is hooked.
				this.UnhookManager();
				this.manager = value;
				this.Initialize();
				this.HookManager();
			}
		}

		#endregion // Properties

		#region Methods

		#region Private Methods

		#region UnhookManager
		private void UnhookManager( )
		{
			// A freshly created delegate still removes the earlier subscription, because delegate
			// equality compares the target and the method.
			if ( null != this.manager )
				this.manager.PropertyChanged -= new Infragistics.Win.PropertyChangedEventHandler( this.OnManagerPropertyChanged );
		}

		#endregion // UnhookManager

		#region HookManager
		private void HookManager( )
		{
			if ( null != this.manager )
				this.manager.PropertyChanged += new Infragistics.Win.PropertyChangedEventHandler( this.OnManagerPropertyChanged );
		}

		#endregion // HookManager

		#region OnManagerPropertyChanged
		private void OnManagerPropertyChanged( object sender, Infragistics.Win.PropertyChangedEventArgs e )
		{
			if ( this.isInitializing )
				return;

			// Reloads only when the triggering change comes from this manager and carries a
			// TabbedMdiPropertyIds id; any change whose trigger has another source or another kind
			// of id is ignored.
			Infragistics.Shared.PropChangeInfo triggerPropChange = e.ChangeInfo.FindTrigger( null );

			if ( triggerPropChange.Source == this.Manager
				&& triggerPropChange.PropId is TabbedMdiPropertyIds )
				this.Initialize();
		}

		#endregion // OnManagerPropertyChanged

		#region Initialize
		private void Initialize()
		{
			this.isInitializing = true;
			// The finally clears the flag even if loading throws. Otherwise every handler would
			// stay silenced and the user's edits would be dropped.
			try
			{
				this.InitializeSettings();
			}
			finally
			{
				this.isInitializing = false;
			}
		}
		#endregion // Initialize

		#region InitializeSettings
		private void InitializeSettings()
		{
			// Without a manager, the combos are emptied and the check boxes go to Indeterminate.
			// The up-downs get 1 and 0.
			if ( null == this.Manager )
			{
				Utilities.ClearCombo( this.cboBorderStyle );
				Utilities.ClearCombo( this.cboOrientation );
				Utilities.ClearCombo( this.cboAlphaBlend );
				Utilities.ClearCombo( this.cboSplitterBorderStyle );
				Utilities.ClearCombo( this.cboViewStyle );
				Utilities.ClearCombo( this.cboMaximizedDisplayStyle );

				this.chkAllowHorizontalGroups.CheckState		= CheckState.Indeterminate;
				this.chkAllowVerticalGroups.CheckState			= CheckState.Indeterminate;
				this.chkShowTooltips.CheckState			= CheckState.Indeterminate;
				this.chkSupportThemes.CheckState		= CheckState.Indeterminate;
				this.chkUseMnemonics.CheckState			= CheckState.Indeterminate;

				this.chkAllowMaximize.CheckState				= CheckState.Indeterminate;
				this.chkMaximizeActiveGroup.CheckState			= CheckState.Indeterminate;

				this.chkAllowNestedTabGroups.CheckState			= CheckState.Indeterminate;

				this.udMaxTabGroups.Value = 1;
				this.udSplitterWidth.Value = 0;

				this.Enabled = false;
			}
			else
			{
				Utilities.InitializeCombo( this.manager.BorderStyle, this.cboBorderStyle );
				Utilities.InitializeCombo( this.manager.Orientation, this.cboOrientation );
				Utilities.InitializeCombo( this.manager.AlphaBlendMode, this.cboAlphaBlend );
				Utilities.InitializeCombo( this.manager.SplitterBorderStyle, this.cboSplitterBorderStyle );
				Utilities.InitializeCombo( this.manager.ViewStyle, this.cboViewStyle );
				Utilities.InitializeCombo( this.manager.MaximizedTabGroupDisplayStyle, this.cboMaximizedDisplayStyle );

				this.chkAllowHorizontalGroups.Checked			= this.manager.AllowHorizontalTabGroups;
				this.chkAllowVerticalGroups.Checked				= this.manager.AllowVerticalTabGroups;
				this.chkShowTooltips.Checked			= this.manager.ShowToolTips;
				// UseOsThemes is a DefaultableBoolean, so Default shows as checked just like True.
				// Toggling the box writes back only True or False, so a Default value becomes True
				// after two clicks.
				this.chkSupportThemes.Checked			= this.manager.UseOsThemes != Infragistics.Win.DefaultableBoolean.False;
				this.chkUseMnemonics.Checked			= this.manager.UseMnemonics;

				this.chkAllowMaximize.Checked			= this.manager.AllowMaximize;
				this.chkMaximizeActiveGroup.Checked		= this.manager.IsActiveTabGroupMaximized;
				
				// NumericUpDown.Value throws ArgumentOutOfRangeException when the value lies
				// outside Minimum..Maximum, which here come from resources.
				this.udMaxTabGroups.Value = this.manager.MaxTabGroups;
				this.udSplitterWidth.Value = this.manager.SplitterWidth;

				// The three-state box shows the manager's AllowNestedTabGroups through
				// Utilities.GetCheckState. Its own handler maps the state back with
				// GetDefaultableBoolean.
				this.chkAllowNestedTabGroups.CheckState			= Utilities.GetCheckState( this.manager.AllowNestedTabGroups );

				this.Enabled = true;
			}
		}

		#endregion // InitializeSettings

		#region CheckPropertyValueChanged
		private void CheckPropertyValueChanged(object sender, System.EventArgs e)
		{
			if ( this.isInitializing )
				return;

			CheckBox check = sender as CheckBox;
			if ( null == check )
				return;

			// CheckBox.Checked is true for both Checked and Indeterminate. So the three-state
			// chkAllowMaximize writes true in either state.
			bool value = check.Checked;

			UltraTabbedMdiManager manager = this.manager;

			// The sender is matched by reference, and a check box not named in this chain changes
			// nothing.
			if ( check == this.chkAllowHorizontalGroups )
				manager.AllowHorizontalTabGroups = value;
			else if ( check == this.chkAllowVerticalGroups )
				manager.AllowVerticalTabGroups = value;
			else if ( check == this.chkShowTooltips )
				manager.ShowToolTips = value;
			else if ( check == this.chkSupportThemes )
				manager.UseOsThemes = value ? Infragistics.Win.DefaultableBoolean.True : Infragistics.Win.DefaultableBoolean.False;
			else if ( check == this.chkUseMnemonics )
				manager.UseMnemonics = value;
			else if ( check == this.chkAllowMaximize )
				manager.AllowMaximize = value;
			else if ( check == this.chkMaximizeActiveGroup )
				manager.IsActiveTabGroupMaximized = value;
		}

		#endregion // CheckPropertyValueChanged

		#region ComboSelectedIndexChanged
		private void ComboSelectedIndexChanged(object sender, System.EventArgs e)
		{
			if ( this.isInitializing )
				return;

			ComboBox combo = sender as ComboBox;
			if ( null == combo )
				return;

			// Each cast below unboxes SelectedItem to that property's enum type. An item of any
			// other type makes the cast throw InvalidCastException.
			object value = combo.SelectedItem;
			UltraTabbedMdiManager manager = this.manager;

			if ( combo == this.cboAlphaBlend )
				manager.AlphaBlendMode = (AlphaBlendMode)value;
			else if ( combo == this.cboBorderStyle )
				manager.BorderStyle = (MdiClientBorderStyle)value;
			else if ( combo == this.cboOrientation )
				manager.Orientation = (System.Windows.Forms.Orientation)value;
			else if ( combo == this.cboSplitterBorderStyle )
				manager.SplitterBorderStyle = (UIElementBorderStyle)value;
			else if ( combo == this.cboViewStyle )
				manager.ViewStyle = (ViewStyle)value;
			else if ( combo == this.cboMaximizedDisplayStyle )
				manager.MaximizedTabGroupDisplayStyle = (MaximizedMdiTabGroupDisplayStyle)value;
		}

		#endregion // ComboSelectedIndexChanged

		#region UpDownValueChanged
		private void UpDownValueChanged(object sender, System.EventArgs e)
		{
			if ( this.isInitializing )
				return;

			NumericUpDown udTemp = sender as NumericUpDown;
			if ( null == udTemp )
				return;
		
			// The decimal-to-int cast truncates toward zero, so 2.7 would be applied as 2.
			int value = (int)udTemp.Value;
			UltraTabbedMdiManager manager = this.manager;
			
			if ( udTemp == this.udMaxTabGroups )
				manager.MaxTabGroups = value;
			else if ( udTemp == this.udSplitterWidth )
				manager.SplitterWidth = value;
		}

		#endregion // UpDownValueChanged
		
		#region chkAllowNestedTabGroups_CheckedChanged

		private void chkAllowNestedTabGroups_CheckedChanged(object sender, System.EventArgs e)
		{
			if ( this.isInitializing )
				return;

			CheckBox check = sender as CheckBox;
			if ( null == check )
				return;

			// CheckState is read rather than Checked, so Indeterminate reaches
			// GetDefaultableBoolean as its own state instead of being folded into true.
			this.manager.AllowNestedTabGroups = Utilities.GetDefaultableBoolean( check.CheckState );
		}
		#endregion

		#endregion // Private Methods

		#endregion // Methods
	}
}

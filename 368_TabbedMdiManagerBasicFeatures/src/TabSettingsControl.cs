/*
 * A user control that edits one MdiTabSettings object through combos, check boxes, a numeric box
 * and a property grid. Assigning TabSettings unhooks the old object, fills every editor from the
 * new one, and subscribes to its SubObjectPropChanged event so that outside changes refill the
 * editors. Edits flow the other way through the change handlers, which write straight into the
 * settings. An isInitializing flag keeps the two directions apart, so filling the editors never
 * writes back into the settings.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabbedMdi;
using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabs;
using System.Drawing;

namespace TabbedMdiManager_Basic_Features
{
	public class TabSettingsControl : System.Windows.Forms.UserControl
	{
		private System.Windows.Forms.CheckBox chkAllowClose;
		private System.Windows.Forms.ComboBox cboAllowDrag;
		private System.Windows.Forms.CheckBox chkHotTrack;
		private System.Windows.Forms.ComboBox cboTabCloseAction;
		private System.Windows.Forms.Label lblTabCloseAction;
		private System.Windows.Forms.Label lblDisplayFormIcon;
		private System.Windows.Forms.Label lblAllowDrag;
		private System.Windows.Forms.NumericUpDown upTabWidth;
		private System.Windows.Forms.Label lblTabWidth;
		private System.Windows.Forms.PropertyGrid propGridAppearances;
		private System.Windows.Forms.Panel pnlControls;
        private System.Windows.Forms.ComboBox cboDisplayFormIcon;
        private System.Windows.Forms.ComboBox cboAppearances;
        private System.Windows.Forms.ComboBox cboCloseButtonVisibility;
        private System.Windows.Forms.Label lblCloseButtonVisibility;
        private System.Windows.Forms.ComboBox cboCloseButtonAlignment;
        private System.Windows.Forms.Label lblCloseButtonAlignment;
        private System.ComponentModel.Container components = null;

		private MdiTabSettings tabSettings = null;
		/// <summary>
		/// True only while InitializeSettings runs. Each handler that writes to the settings
		/// returns early while it is set, because filling combos and setting check states raises
		/// their change events.
		/// </summary>
		private bool isInitializing = false;

		#region Constructor

		public TabSettingsControl()
		{
			InitializeComponent();
		}

		#endregion //Constructor

		#region Dispose

		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if( components != null )
				{
					components.Dispose();
				}

				// Going through the property unhooks the SubObjectPropChanged handler from the
				// current settings, so that object no longer calls into this disposed control.
				TabSettings = null;
			}
			base.Dispose( disposing );
		}

		#endregion //Dispose

		#region InitializeComponent

		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TabSettingsControl));
			this.chkAllowClose = new System.Windows.Forms.CheckBox();
			this.cboAllowDrag = new System.Windows.Forms.ComboBox();
			this.chkHotTrack = new System.Windows.Forms.CheckBox();
			this.cboTabCloseAction = new System.Windows.Forms.ComboBox();
			this.lblTabCloseAction = new System.Windows.Forms.Label();
			this.lblDisplayFormIcon = new System.Windows.Forms.Label();
			this.lblAllowDrag = new System.Windows.Forms.Label();
			this.upTabWidth = new System.Windows.Forms.NumericUpDown();
			this.lblTabWidth = new System.Windows.Forms.Label();
			this.propGridAppearances = new System.Windows.Forms.PropertyGrid();
			this.pnlControls = new System.Windows.Forms.Panel();
            this.cboCloseButtonVisibility = new System.Windows.Forms.ComboBox();
            this.lblCloseButtonVisibility = new System.Windows.Forms.Label();
            this.cboCloseButtonAlignment = new System.Windows.Forms.ComboBox();
            this.lblCloseButtonAlignment = new System.Windows.Forms.Label();
            this.cboDisplayFormIcon = new System.Windows.Forms.ComboBox();
            this.cboAppearances = new System.Windows.Forms.ComboBox();
			((System.ComponentModel.ISupportInitialize)(this.upTabWidth)).BeginInit();
			this.pnlControls.SuspendLayout();
			this.SuspendLayout();
			// 
			// chkAllowClose
			// 
			resources.ApplyResources(this.chkAllowClose, "chkAllowClose");
			this.chkAllowClose.Name = "chkAllowClose";
			this.chkAllowClose.ThreeState = true;
			this.chkAllowClose.CheckStateChanged += new System.EventHandler(this.CheckBoxCheckStateChanged);
			// 
			// cboAllowDrag
			// 
			resources.ApplyResources(this.cboAllowDrag, "cboAllowDrag");
			this.cboAllowDrag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboAllowDrag.Name = "cboAllowDrag";
			this.cboAllowDrag.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// chkHotTrack
			// 
			resources.ApplyResources(this.chkHotTrack, "chkHotTrack");
			this.chkHotTrack.Name = "chkHotTrack";
			this.chkHotTrack.ThreeState = true;
			this.chkHotTrack.CheckStateChanged += new System.EventHandler(this.CheckBoxCheckStateChanged);
			// 
			// cboTabCloseAction
			// 
			resources.ApplyResources(this.cboTabCloseAction, "cboTabCloseAction");
			this.cboTabCloseAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboTabCloseAction.Name = "cboTabCloseAction";
			this.cboTabCloseAction.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// lblTabCloseAction
			// 
			resources.ApplyResources(this.lblTabCloseAction, "lblTabCloseAction");
			this.lblTabCloseAction.Name = "lblTabCloseAction";
			// 
			// lblDisplayFormIcon
			// 
			resources.ApplyResources(this.lblDisplayFormIcon, "lblDisplayFormIcon");
			this.lblDisplayFormIcon.Name = "lblDisplayFormIcon";
			// 
			// lblAllowDrag
			// 
			resources.ApplyResources(this.lblAllowDrag, "lblAllowDrag");
			this.lblAllowDrag.Name = "lblAllowDrag";
			// 
			// upTabWidth
			// 
			resources.ApplyResources(this.upTabWidth, "upTabWidth");
			this.upTabWidth.Maximum = new decimal(new int[] {
            500,
            0,
            0,
            0});
			this.upTabWidth.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            -2147483648});
			this.upTabWidth.Name = "upTabWidth";
			this.upTabWidth.Value = new decimal(new int[] {
            1,
            0,
            0,
            -2147483648});
			this.upTabWidth.ValueChanged += new System.EventHandler(this.upTabWidth_ValueChanged);
			// 
			// lblTabWidth
			// 
			resources.ApplyResources(this.lblTabWidth, "lblTabWidth");
			this.lblTabWidth.Name = "lblTabWidth";
			this.lblTabWidth.Click += new System.EventHandler(this.lblTabWidth_Click);
			// 
			// propGridAppearances
			// 
			resources.ApplyResources(this.propGridAppearances, "propGridAppearances");
			this.propGridAppearances.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.propGridAppearances.Name = "propGridAppearances";
			// 
			// pnlControls
			// 
			resources.ApplyResources(this.pnlControls, "pnlControls");
			this.pnlControls.Controls.Add(this.cboCloseButtonVisibility);
			this.pnlControls.Controls.Add(this.lblCloseButtonVisibility);
			this.pnlControls.Controls.Add(this.cboCloseButtonAlignment);
			this.pnlControls.Controls.Add(this.lblCloseButtonAlignment);
			this.pnlControls.Controls.Add(this.lblAllowDrag);
			this.pnlControls.Controls.Add(this.lblTabWidth);
			this.pnlControls.Controls.Add(this.cboAllowDrag);
			this.pnlControls.Controls.Add(this.cboTabCloseAction);
			this.pnlControls.Controls.Add(this.chkAllowClose);
			this.pnlControls.Controls.Add(this.lblTabCloseAction);
			this.pnlControls.Controls.Add(this.cboDisplayFormIcon);
			this.pnlControls.Controls.Add(this.upTabWidth);
			this.pnlControls.Controls.Add(this.lblDisplayFormIcon);
			this.pnlControls.Controls.Add(this.chkHotTrack);
			this.pnlControls.Name = "pnlControls";
			// 
			// cboCloseButtonVisibility
			// 
			resources.ApplyResources(this.cboCloseButtonVisibility, "cboCloseButtonVisibility");
			this.cboCloseButtonVisibility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboCloseButtonVisibility.Name = "cboCloseButtonVisibility";
			this.cboCloseButtonVisibility.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// lblCloseButtonVisibility
			// 
			resources.ApplyResources(this.lblCloseButtonVisibility, "lblCloseButtonVisibility");
			this.lblCloseButtonVisibility.Name = "lblCloseButtonVisibility";
			// 
			// cboCloseButtonAlignment
			// 
			resources.ApplyResources(this.cboCloseButtonAlignment, "cboCloseButtonAlignment");
			this.cboCloseButtonAlignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboCloseButtonAlignment.Name = "cboCloseButtonAlignment";
			this.cboCloseButtonAlignment.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// lblCloseButtonAlignment
			// 
			resources.ApplyResources(this.lblCloseButtonAlignment, "lblCloseButtonAlignment");
			this.lblCloseButtonAlignment.Name = "lblCloseButtonAlignment";
			// 
			// cboDisplayFormIcon
			// 
			resources.ApplyResources(this.cboDisplayFormIcon, "cboDisplayFormIcon");
			this.cboDisplayFormIcon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboDisplayFormIcon.Name = "cboDisplayFormIcon";
			this.cboDisplayFormIcon.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
			// 
			// cboAppearances
			// 
			resources.ApplyResources(this.cboAppearances, "cboAppearances");
			this.cboAppearances.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboAppearances.Name = "cboAppearances";
			this.cboAppearances.SelectedIndexChanged += new System.EventHandler(this.cboAppearances_SelectedIndexChanged);
			// 
			// TabSettingsControl
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.propGridAppearances);
			this.Controls.Add(this.cboAppearances);
			this.Controls.Add(this.pnlControls);
			this.Name = "TabSettingsControl";
			((System.ComponentModel.ISupportInitialize)(this.upTabWidth)).EndInit();
			this.pnlControls.ResumeLayout(false);
			this.ResumeLayout(false);

		}

		#endregion //InitializeComponent

		#region TabSettings
		public MdiTabSettings TabSettings
		{
			get { return this.tabSettings; }
			set 
			{ 
				// Assigning the same object again returns here, so the editors are not refilled
				// and the handler is not subscribed a second time.
				if ( this.tabSettings == value )
					return;

				// The unhook must come before the field is replaced, because UnhookSettings reads
				// the field to find the object to detach from.
				this.UnhookSettings();
				this.tabSettings = value;
				this.Initialize();
				this.HookSettings();
			}
		}

		private void UnhookSettings()
		{
			if ( this.tabSettings != null )
				this.tabSettings.SubObjectPropChanged -= new Infragistics.Shared.SubObjectPropChangeEventHandler( this.OnSettingsPropertyChanged );
		}

		private void HookSettings()
		{
			if ( this.tabSettings != null )
				this.tabSettings.SubObjectPropChanged += new Infragistics.Shared.SubObjectPropChangeEventHandler( this.OnSettingsPropertyChanged );
		}

		private void OnSettingsPropertyChanged( PropChangeInfo e )
		{
			// Ignores notifications raised while this control is filling its own editors.
			if ( isInitializing )
				return;

			// there's only one prop which is the source of all changes - which is this settings object.
			// just initialize
			if ( e.FindTrigger( null ).Source == this.tabSettings )
				this.Initialize();
		}

		/// <summary>
		/// Wraps InitializeSettings in the isInitializing flag. The finally block clears the flag
		/// even if filling the editors throws; if it stayed set, every later user edit would be
		/// ignored.
		/// </summary>
		private void Initialize()
		{
			this.isInitializing = true;

			try
			{
				this.InitializeSettings();

			}
			finally
			{
				this.isInitializing = false;
			}
		}

		private void InitializeSettings()
		{
			MdiTabSettings settings = this.tabSettings;

			// With no settings, the editors are emptied and set to neutral states, and the control
			// is disabled so nothing can be edited.
			if ( settings == null )
			{
				Utilities.ClearCombo( this.cboAllowDrag );
				Utilities.ClearCombo( this.cboAppearances );
				Utilities.ClearCombo( this.cboDisplayFormIcon );
				Utilities.ClearCombo( this.cboTabCloseAction );
                Utilities.ClearCombo(this.cboCloseButtonAlignment);
                Utilities.ClearCombo(this.cboCloseButtonVisibility);

				this.chkAllowClose.CheckState = CheckState.Indeterminate;
				this.chkHotTrack.CheckState = CheckState.Indeterminate;
				this.upTabWidth.Value = -1;
				this.propGridAppearances.SelectedObject = null;

				this.Enabled = false;
				return;
			}

			Utilities.InitializeCombo( settings.AllowDrag, this.cboAllowDrag );
			Utilities.InitializeCombo( settings.DisplayFormIcon, this.cboDisplayFormIcon );
			Utilities.InitializeCombo( settings.TabCloseAction, this.cboTabCloseAction );
			Utilities.InitializeCombo( settings.CloseButtonAlignment, this.cboCloseButtonAlignment );
			Utilities.InitializeCombo( settings.CloseButtonVisibility, this.cboCloseButtonVisibility );

			this.chkAllowClose.CheckState = Utilities.GetCheckState( settings.AllowClose );
			this.chkHotTrack.CheckState = Utilities.GetCheckState( settings.HotTrack );
			this.upTabWidth.Value = (decimal)tabSettings.TabWidth;

			// Filling the appearance combo also selects its first entry, which pushes that
			// appearance into the property grid.
			this.PopulateAppearanceCombo();
			
			this.Enabled = true;
		}

		private void PopulateAppearanceCombo()
		{
			if ( this.tabSettings == null )
				return;

			this.cboAppearances.Items.Clear();
            this.cboAppearances.Items.Add(new AppearanceWrapper(this.tabSettings.ActiveTabAppearance, Properties.Resources.ActiveTabAppearance));
            this.cboAppearances.Items.Add(new AppearanceWrapper(this.tabSettings.SelectedTabAppearance, Properties.Resources.SelectedTabAppearance));
            this.cboAppearances.Items.Add(new AppearanceWrapper(this.tabSettings.HotTrackTabAppearance, Properties.Resources.HotTrackTabAppearance));
			this.cboAppearances.Items.Add( new AppearanceWrapper( this.tabSettings.TabAppearance, Properties.Resources.DefaultTabAppearance ) );

			// Selecting index 0 raises cboAppearances_SelectedIndexChanged, which has no
			// isInitializing guard, so the property grid shows the active tab appearance after
			// every refill.
			this.cboAppearances.SelectedIndex = 0;
		}

		#endregion //TabSettings

		#region Event Handlers

		#region cboAppearances_SelectedIndexChanged

		private void cboAppearances_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			AppearanceWrapper wrapper = this.cboAppearances.SelectedItem as AppearanceWrapper;

			// The property grid edits the selected appearance object itself, so those changes
			// bypass the settings handlers in this control.
			this.propGridAppearances.SelectedObject =  wrapper == null ? null : wrapper.Appearance;
		}

		#endregion //cboAppearances_SelectedIndexChanged

		#region ComboSelectedIndexChanged

		private void ComboSelectedIndexChanged(object sender, System.EventArgs e)
		{
			if ( this.isInitializing )
				return;

			ComboBox comboBox = sender as ComboBox;

			if ( comboBox == null )
				return;

			MdiTabSettings settings = this.tabSettings;

			if ( settings == null )
				return;

			if ( comboBox == this.cboAllowDrag )
			{
				// SelectedItem holds a boxed enum value, because InitializeCombo fills each combo
				// from Enum.GetValues of the matching property's type, so this cast matches the
				// combo's contents.
				settings.AllowDrag = (MdiTabDragStyle)comboBox.SelectedItem;
			}
			else if ( comboBox == this.cboDisplayFormIcon )
			{
				settings.DisplayFormIcon = (DefaultableBoolean)comboBox.SelectedItem;	
			}
			else if ( comboBox == this.cboTabCloseAction )
			{
				settings.TabCloseAction = (MdiTabCloseAction)comboBox.SelectedItem;
			}
            else if (comboBox == this.cboCloseButtonAlignment)
            {
                settings.CloseButtonAlignment = (TabCloseButtonAlignment)comboBox.SelectedItem;
            }
            else if (comboBox == this.cboCloseButtonVisibility)
            {
                settings.CloseButtonVisibility = (TabCloseButtonVisibility)comboBox.SelectedItem;
            }
		}
		#endregion //ComboSelectedIndexChanged

		#region upTabWidth_ValueChanged

		private void upTabWidth_ValueChanged(object sender, System.EventArgs e)
		{
			if ( this.isInitializing )
				return;

			if ( this.tabSettings == null )
				return;

			// The cast to int drops any fractional part of the decimal value.
			this.tabSettings.TabWidth = (int)this.upTabWidth.Value;
		}

		#endregion //upTabWidth_ValueChanged

		#region CheckBoxCheckStateChanged

		private void CheckBoxCheckStateChanged(object sender, System.EventArgs e)
		{
			if ( this.isInitializing )
				return;

			CheckBox checkBox = sender as CheckBox;

			if ( checkBox == null )
				return;

			MdiTabSettings settings = this.tabSettings;
			// Indeterminate maps to DefaultableBoolean.Default, so the third check state lets the
			// user reset a property to its default.
			DefaultableBoolean check = Utilities.GetDefaultableBoolean( checkBox.CheckState );

			if ( settings == null )
				return;

			if ( checkBox == this.chkAllowClose )
			{
				settings.AllowClose = check;
			}
			else if ( checkBox == this.chkHotTrack )
			{
				settings.HotTrack = check;
			}
		}

		#endregion //CheckBoxCheckStateChanged

		private void lblTabWidth_Click( object sender, EventArgs e )
		{

		}
		#endregion //Event Handlers
	}
}

// Stand-in for the vendor control library (not its code): an item of an explorer bar group.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarItem
	{
		public string Key { get; set; }
		private string text;

		/// <summary>The item's text; a change redraws its bar.</summary>
		public string Text
		{
			get { return this.text; }
			set
			{
				this.text = value;
				this.OnChanged();
			}
		}

		/// <summary>Lays the item's bar out again.</summary>
		private void OnChanged()
		{
			if (this.Group != null && this.Group.Bar != null)
				this.Group.Bar.OnGroupsChanged();
		}

		/// <summary>The item's text (its key while it has none), as a message naming the item shows it.</summary>
		public override string ToString()
		{
			return this.Text ?? this.Key ?? string.Empty;
		}

		/// <summary>The group whose items hold this item.</summary>
		internal UltraExplorerBarGroup Group { get; set; }

		/// <summary>The item's place in its group, -1 when in none.</summary>
		public int Index
		{
			get { return this.Group == null ? -1 : this.Group.Items.IndexOf(this); }
		}
		private bool isChecked;

		/// <summary>Whether the item is checked; a change raises the bar's ItemCheckStateChanging first (cancelable) and ItemCheckStateChanged after.</summary>
		public bool Checked
		{
			get { return this.isChecked; }
			set
			{
				if (this.isChecked == value)
					return;
				if (this.Group != null && this.Group.Bar != null && !this.Group.Bar.OnItemCheckStateChanging(this))
					return;
				this.isChecked = value;
				if (this.Group != null && this.Group.Bar != null)
					this.Group.Bar.OnItemCheckStateChanged(this);
			}
		}
		public string ForceApplyResources { get; set; }

		/// <summary>The item's settings with its style resolved: its own style, else its group's item style, else the bar's.</summary>
		public UltraExplorerBarItemSettings SettingsResolved
		{
			get
			{
				ItemStyle style = this.Settings.Style;
				if (style == ItemStyle.Default && this.Group != null)
					style = this.Group.ItemSettings.Style;
				if (style == ItemStyle.Default && this.Group != null && this.Group.Bar != null)
					style = this.Group.Bar.ItemSettings.Style;
				return new UltraExplorerBarItemSettings { Style = style, Indent = this.Settings.Indent, UseDefaultImage = this.Settings.UseDefaultImage, HotTrackStyle = this.Settings.HotTrackStyle, AllowEdit = this.Settings.AllowEdit };
			}
		}
		private bool visible = true;

		/// <summary>Whether the item shows in its group (False takes its line out, the items below closing up); a change lays its bar out again.</summary>
		public bool Visible
		{
			get { return this.visible; }
			set
			{
				this.visible = value;
				this.OnChanged();
			}
		}

		/// <summary>Shows the item's group in the bar.</summary>
		public void EnsureItemInView()
		{
			if (this.Group != null && this.Group.Bar != null)
				this.Group.Bar.SelectedGroup = this.Group;
		}

		/// <summary>The item's small appearance (the checked one first while checked), its group's item settings, the bar's item settings and appearance, then window-coloured defaults.</summary>
		public void ResolveAppearance(ref AppearanceData appData, ref AppearancePropFlags requestedProps, bool isActive, bool isChecked, bool isHotTracked, bool isSelected)
		{
			UltraExplorerBar bar = this.Group == null ? null : this.Group.Bar;
			if (isChecked)
				AppearanceData.Merge(ref appData, this.Settings.AppearancesSmall.CheckedAppearance, ref requestedProps);
			AppearanceData.Merge(ref appData, this.Settings.AppearancesSmall.Appearance, ref requestedProps);
			if (this.Group != null)
				AppearanceData.Merge(ref appData, this.Group.ItemSettings.AppearancesSmall.Appearance, ref requestedProps);
			if (bar != null)
			{
				if (isChecked)
					AppearanceData.Merge(ref appData, bar.ItemSettings.AppearancesSmall.CheckedAppearance, ref requestedProps);
				AppearanceData.Merge(ref appData, bar.ItemSettings.AppearancesSmall.Appearance, ref requestedProps);
				AppearanceData.Merge(ref appData, bar.Appearance, ref requestedProps);
			}
			AppearanceData.ResolveDefaults(ref appData, System.Drawing.SystemColors.Window, ref requestedProps);
		}
		public UltraExplorerBarItemSettings Settings { get; } = new UltraExplorerBarItemSettings();
	}
}

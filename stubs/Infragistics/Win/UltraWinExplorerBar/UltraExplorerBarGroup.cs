// Stand-in for the vendor control library (not its code): a group of an explorer bar, keyed by Key.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarGroup
	{
		private readonly UltraExplorerBarGroupSettings settings = new UltraExplorerBarGroupSettings();

		public UltraExplorerBarGroup()
		{
			this.Items.Group = this;
		}

		public UltraExplorerBarGroup(string key)
			: this()
		{
			this.Key = key;
		}

		public object Tag { get; set; }
		public bool Enabled { get; set; } = true;

		/// <summary>Resolves the group's header appearance as shown now: its small header appearance, then as below.</summary>
		public void ResolveHeaderAppearance(ref AppearanceData appData, ref AppearancePropFlags requestedProps)
		{
			this.Settings.AppearancesSmall.HeaderAppearance.MergeData(ref appData, ref requestedProps);
			this.ResolveHeaderAppearance(ref appData, ref requestedProps, false, false, this.Selected, false, false, this.Enabled);
		}

		/// <summary>Resolves the group's header appearance into the appearance data: what its large header appearance sets, then a font (the data's font data is never left null).</summary>
		public void ResolveHeaderAppearance(ref AppearanceData appData, ref AppearancePropFlags requestedProps, bool isHotTracking, bool isActive, bool isSelected, bool isExpanded, bool isPressed, bool isEnabled)
		{
			this.Settings.AppearancesLarge.HeaderAppearance.MergeData(ref appData, ref requestedProps);
			if (appData.FontData == null)
				appData.FontData = new FontData();
		}
		public string ToolTipText { get; set; }

		/// <summary>Whether the group is its explorer bar's selected group; selecting it raises the bar's SelectedGroupChanged.</summary>
		public bool Selected
		{
			get { return this.Bar != null && this.Bar.SelectedGroup == this; }
			set
			{
				if (this.Bar != null && value)
					this.Bar.SelectedGroup = this;
				else if (this.Bar != null && this.Bar.SelectedGroup == this)
					this.Bar.SelectedGroup = null;
			}
		}

		/// <summary>The explorer bar whose groups hold this group.</summary>
		internal UltraExplorerBar Bar { get; set; }

		/// <summary>The group's place in its explorer bar, -1 when in none.</summary>
		public int Index
		{
			get { return this.Bar == null ? -1 : this.Bar.Groups.IndexOf(this); }
		}

		private int columnsSpanned = 1;

		/// <summary>The number of columns the group takes when the bar has several; a change lays its bar out again.</summary>
		public int ColumnsSpanned
		{
			get { return this.columnsSpanned; }
			set
			{
				this.columnsSpanned = value;
				if (this.Bar != null)
					this.Bar.OnGroupsChanged();
			}
		}

		public string Key { get; set; }
		private string text;

		/// <summary>The header's text; a change redraws its bar.</summary>
		public string Text
		{
			get { return this.text; }
			set
			{
				this.text = value;
				if (this.Bar != null)
					this.Bar.OnGroupsChanged();
			}
		}
		public string ForceApplyResources { get; set; }
		private bool visible = true;

		/// <summary>Whether the group shows in its bar (False takes its header and items out, the other groups closing up); a change lays its bar out again.</summary>
		public bool Visible
		{
			get { return this.visible; }
			set
			{
				this.visible = value;
				if (this.Bar != null)
					this.Bar.OnGroupsChanged();
			}
		}
		private UltraExplorerBarContainerControl container;

		/// <summary>The panel the group shows in place of items (control container style); made on first use and added to the bar.</summary>
		public UltraExplorerBarContainerControl Container
		{
			get
			{
				if (this.container == null && this.Bar != null)
				{
					this.container = new UltraExplorerBarContainerControl();
					this.Bar.Controls.Add(this.container);
				}
				return this.container;
			}
			set { this.container = value; this.containerAssigned = value != null; }
		}

		/// <summary>Whether the caller gave the group its container (a made one counts once it holds controls).</summary>
		private bool containerAssigned;
		private bool expanded = true;

		/// <summary>Whether the group shows its items or container below its header (ExplorerBar style); a change lays its bar out again.</summary>
		public bool Expanded
		{
			get { return this.expanded; }
			set
			{
				this.expanded = value;
				if (this.Bar != null)
					this.Bar.OnGroupsChanged();
			}
		}

		/// <summary>Whether the group shows its container: one given to it, or one made on use that holds controls. A container
		/// only made by reading Container (a property grid reads it) and left empty leaves the group showing its items.</summary>
		internal bool HasContainer
		{
			get { return this.container != null && (this.containerAssigned || this.container.Controls.Count > 0); }
		}
		public UltraExplorerBarItemsCollection Items { get; } = new UltraExplorerBarItemsCollection();
		public UltraExplorerBarItemSettings ItemSettings { get; } = new UltraExplorerBarItemSettings();

		public UltraExplorerBarGroupSettings Settings
		{
			get { return this.settings; }
		}
	}
}

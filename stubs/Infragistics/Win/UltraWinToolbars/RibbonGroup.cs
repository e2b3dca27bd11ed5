// Stand-in for the vendor control library (not its code): a group of tools on a ribbon tab.
namespace Infragistics.Win.UltraWinToolbars
{
	public class RibbonGroup
	{
		/// <summary>A group the designer makes; it joins a manager when added to a tab's groups.</summary>
		public RibbonGroup(string key)
			: this(key, (UltraToolbarsManager)null)
		{
		}

		public RibbonGroup(string key, string caption)
			: this(key, (UltraToolbarsManager)null)
		{
			this.Caption = caption;
		}

		internal RibbonGroup(string key, UltraToolbarsManager manager)
		{
			this.Key = key;
			this.Tools = new ToolsCollection { LookupManager = manager };
		}

		public string Key { get; private set; }

		/// <summary>The group's key (its name).</summary>
		public override string ToString()
		{
			return this.Key;
		}

		public string Caption { get; set; }

		/// <summary>Whether its tab shows the group (the customization dialog hides it when unchecked).</summary>
		internal bool Visible { get; set; } = true;
		/// <summary>The letters that pick it from the keyboard when key tips show.</summary>
		public string KeyTip { get; set; }
		/// <summary>The key of the tool shown as the group's dialog box launcher.</summary>
		public string DialogBoxLauncherKey { get; set; }
		public RibbonGroupLayoutAlignment LayoutAlignment { get; set; }

		/// <summary>Whether the group was put on the quick access toolbar.</summary>
		internal bool IsOnQuickAccessToolbar { get; private set; }

		/// <summary>Puts the group on the ribbon's quick access toolbar (raises the manager's QuickAccessToolbarModified).</summary>
		public void AddToQuickAccessToolbar()
		{
			if (this.IsOnQuickAccessToolbar)
				return;
			this.IsOnQuickAccessToolbar = true;
			if (this.Tools.LookupManager != null)
				this.Tools.LookupManager.OnQuickAccessToolbarModified(QuickAccessToolbarChangeType.ToolAdded, null);
		}
		public RibbonGroupToolLayoutDirection LayoutDirection { get; set; }
		public RibbonToolSize PreferredToolSize { get; set; }
		public RibbonGroupSettings Settings { get; } = new RibbonGroupSettings();

		/// <summary>The tools the group shows (instances of the manager's tools).</summary>
		public ToolsCollection Tools { get; private set; }
	}
}

// Stand-in for the vendor control library (not its code): the tab of an MDI child form in a tabbed MDI manager.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTab
	{
		public int Index { get; internal set; }

		/// <summary>The group showing the tab (none while the tab is hidden).</summary>
		public MdiTabGroup TabGroup { get; internal set; }

		/// <summary>The text the tab shows.</summary>
		public string TextResolved { get; internal set; }

		public MdiTabSettings Settings { get; } = new MdiTabSettings();

		/// <summary>The MDI child form of the tab.</summary>
		public System.Windows.Forms.Form Form { get; internal set; }

		/// <summary>What a StoreTab handler keeps with the tab in a saved layout (the stand-in saves text).</summary>
		public object PersistedInfo { get; set; }

		/// <summary>Whether the tab was added by code rather than made for an MDI child form (the stand-in makes form tabs only).</summary>
		public bool IsCustomTab { get; internal set; }

		/// <summary>The manager keeping the tab (none for the tabs handed to StoreTab/RestoreTab).</summary>
		internal UltraTabbedMdiManager Manager { get; set; }

		/// <summary>Moves the tab into a new group made at the position; returns the group (none when the tab can't move).</summary>
		public MdiTabGroup MoveToNewGroup(MdiTabGroupPosition position)
		{
			return this.Manager != null ? this.Manager.MoveTabToNewGroup(this, position) : null;
		}

		/// <summary>Moves the tab into the group at the position (relative to its own group); nothing happens when there is none.</summary>
		public void MoveToGroup(MdiTabGroupPosition position)
		{
			if (this.Manager != null)
				this.Manager.MoveTabToGroup(this, position);
		}

		public override string ToString()
		{
			return this.TextResolved ?? base.ToString();
		}
	}
}

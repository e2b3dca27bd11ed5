// Stand-in for the vendor control library (not its code): an item of an explorer bar group.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarItem
	{
		public string Key { get; set; }
		public string Text { get; set; }

		/// <summary>The group whose items hold this item.</summary>
		internal UltraExplorerBarGroup Group { get; set; }

		/// <summary>The item's place in its group, -1 when in none.</summary>
		public int Index
		{
			get { return this.Group == null ? -1 : this.Group.Items.IndexOf(this); }
		}
		public bool Checked { get; set; }
		public string ForceApplyResources { get; set; }
		public UltraExplorerBarItemSettings Settings { get; } = new UltraExplorerBarItemSettings();
	}
}

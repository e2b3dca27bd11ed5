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
		private bool isChecked;

		/// <summary>Whether the item is checked; a change raises the bar's ItemCheckStateChanged.</summary>
		public bool Checked
		{
			get { return this.isChecked; }
			set
			{
				if (this.isChecked == value)
					return;
				this.isChecked = value;
				if (this.Group != null && this.Group.Bar != null)
					this.Group.Bar.OnItemCheckStateChanged(this);
			}
		}
		public string ForceApplyResources { get; set; }
		public UltraExplorerBarItemSettings Settings { get; } = new UltraExplorerBarItemSettings();
	}
}

// Stand-in for the vendor control library (not its code): event data of a list view tooltip about to show: its text can be changed, Cancel hides it.
namespace Infragistics.Win.UltraWinListView
{
	public class ToolTipDisplayingEventArgs : ItemEventArgs
	{
		public ToolTipDisplayingEventArgs(UltraListViewItem item, UltraListViewSubItem subItem, string toolTipText) : base(item)
		{
			this.SubItem = subItem;
			this.ToolTipText = toolTipText;
		}

		public UltraListViewSubItem SubItem { get; private set; }
		public bool IsToolTipForSubItem { get { return this.SubItem != null; } }
		public string ToolTipText { get; set; }
		public bool Cancel { get; set; }
	}
}

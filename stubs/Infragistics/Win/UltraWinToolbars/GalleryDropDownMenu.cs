// Stand-in for the vendor control library (not its code): the drop-down of a gallery tool's item, whose tiles (controls it hosts) are clicked as its items.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	internal class GalleryDropDownMenu : ToolStripDropDownMenu
	{
		/// <summary>A tile in the hosted item was clicked: raises the item's click on the drop-down (which, as for any item clicked, lets the
		/// drop-down go as the strip that keys go to under Mono, so it may be disposed afterwards) and closes it.</summary>
		internal void CloseForItemClicked(ToolStripItem item)
		{
			this.OnItemClicked(new ToolStripItemClickedEventArgs(item));
			this.Close(ToolStripDropDownCloseReason.ItemClicked);
		}
	}
}

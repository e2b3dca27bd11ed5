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

		/// <summary>True while the menu closes to show again at once (see ShowAgain): no close-up or drop-down of its tool is reported.</summary>
		internal bool ShowingAgain { get; private set; }

		/// <summary>Closes the shown menu, fills it anew and shows it where it was: Mono's Show while shown would track app clicks twice,
		/// and the leftover, which outlives the tool's item, fails on the next click or resize.</summary>
		internal void ShowAgain(MethodInvoker fill)
		{
			System.Drawing.Point at = this.Location;
			this.ShowingAgain = true;
			this.Close();
			fill();
			this.Show(at);
			this.ShowingAgain = false;
		}
	}
}

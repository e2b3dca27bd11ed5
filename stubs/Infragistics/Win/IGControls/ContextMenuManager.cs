// Stand-in for the vendor control library (not its code): the base of the managers that own a context menu.
using System;
using Infragistics.Shared;

namespace Infragistics.Win.IGControls
{
	public class ContextMenuManager : DisposableObject
	{
		private readonly ContextMenuItemsCollection menuItems = new ContextMenuItemsCollection();

		// Raised before the menu is shown.
		public event EventHandler Popup;

		public ContextMenuItemsCollection MenuItems
		{
			get { return this.menuItems; }
		}

		// Raises Popup, then shows the items as a menu at the point of the control.
		public void Show(System.Windows.Forms.Control control, System.Drawing.Point position)
		{
			this.OnPopup(EventArgs.Empty);
			System.Windows.Forms.ContextMenu menu = new System.Windows.Forms.ContextMenu();
			foreach (ContextMenuItem item in this.menuItems)
				menu.MenuItems.Add(item);
			menu.Show(control, position);
		}

		protected virtual void OnPopup(EventArgs e)
		{
			if (this.Popup != null)
				this.Popup(this, e);
		}
	}
}

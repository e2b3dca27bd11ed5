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

		protected virtual void OnPopup(EventArgs e)
		{
			if (this.Popup != null)
				this.Popup(this, e);
		}
	}
}

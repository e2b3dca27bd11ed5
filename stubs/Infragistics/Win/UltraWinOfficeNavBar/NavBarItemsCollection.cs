// Stand-in for the vendor control library (not its code): the items of an Office navigation bar.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public class NavBarItemsCollection : Collection<NavBarItem>
	{
		private readonly UltraOfficeNavBar owner;

		internal NavBarItemsCollection(UltraOfficeNavBar owner)
		{
			this.owner = owner;
		}

		public NavBarItem this[string key]
		{
			get
			{
				foreach (NavBarItem item in this)
					if (item.Key == key)
						return item;
				return null;
			}
		}

		protected override void InsertItem(int index, NavBarItem item)
		{
			item.NavBar = this.owner;
			base.InsertItem(index, item);
			this.owner.Invalidate();
		}

		protected override void RemoveItem(int index)
		{
			this[index].NavBar = null;
			base.RemoveItem(index);
			this.owner.Invalidate();
		}
	}
}

// Stand-in for the vendor control library (not its code): drives a menu: its items and where the shown items start.
using System.Collections;

namespace Infragistics.Win.UltraWinToolbars
{
	public class MenuAgentBase
	{
		private readonly ArrayList menuItems = new ArrayList();

		public IList MenuItems
		{
			get { return this.menuItems; }
		}

		public object DefaultContext
		{
			get { return null; }
		}

		/// <summary>The stand-in menus show every item.</summary>
		public int GetFirstItemIndex(object context)
		{
			return 0;
		}
	}
}

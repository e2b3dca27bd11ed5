// Stand-in for the vendor control library (not its code): the visible tabs of a tab control, in order.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTabControl
{
	public class VisibleTabsCollection : IEnumerable<UltraTab>
	{
		private readonly List<UltraTab> tabs;

		internal VisibleTabsCollection(List<UltraTab> tabs)
		{
			this.tabs = tabs;
		}

		public int Count
		{
			get { return this.tabs.Count; }
		}

		public UltraTab FirstSelectableTab
		{
			get { return this.tabs.Count > 0 ? this.tabs[0] : null; }
		}

		public UltraTab LastSelectableTab
		{
			get { return this.tabs.Count > 0 ? this.tabs[this.tabs.Count - 1] : null; }
		}

		public IEnumerator<UltraTab> GetEnumerator()
		{
			return this.tabs.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
